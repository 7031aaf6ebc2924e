Option Strict Off
Option Explicit On
Imports System.Math
Module modHemlineTreatments
    '**********************************************************************************
    '*
    '*   ModHemlineTreatments
    '*   Drawing Prog     Modules
    '*
    '**********************************************************************************
    Dim dpP0 As Point2d
    ''' <summary>
    ''' dpP0 (declared just above), dpP1 and dpP2 are scratch points shared by every routine in the
    ''' module; each routine overwrites them before use, and in branches that assign nothing the
    ''' last value left in dpP0 is what gets passed on, for example to SeparatePieces.
    ''' </summary>
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Receives the Boolean returned by each gActiveCAD.Last call that fetches the handle of the
    ''' entity just drawn into glEHandle0.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    '; **********************************************************************************
    '; **
    '; **    StraightRuffles
    '; **
    '; **    This subroutine draws a straight ruffle.
    '; **
    '; **********************************************************************************
    Friend Sub StraightRuffles(ByVal dRuffleWidth As Double)

        Dim dWidth As Double = 0.0
        Dim dLength As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The width argument is replaced here by udtSetting.RuffleWidth, so the drawn width always
        ' comes from the settings whatever the caller passes in.
        dRuffleWidth = udtSetting.RuffleWidth

        ' Half of the gathered length plus seam allowance at both ends. Example: gdRuffleLength
        ' 40, RuffleGathers 2 and SeamAll 0.625 give (80 + 1.25) / 2 = 40.625.
        dLength = (gdRuffleLength * udtSetting.RuffleGathers + (udtSetting.SeamAll * 2)) / 2
        dWidth = dRuffleWidth * 2

        ' The four segments form a rectangle from x = -dLength to 0 and y = 0 to dWidth, drawn
        ' leftward from the origin; with RuffleWidth 3 the height is 6.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = dWidth
        AddLineBP(dpP1, dpP0)
        dpP0.X = 0 : dpP0.Y = dWidth
        dpP1.X = -dLength : dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dLength : dpP0.Y = 0
        dpP1.Y = 0 : dpP1.X = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -dLength : dpP0.Y = 0
        dpP1.X = -dLength : dpP1.Y = dWidth
        AddLineBP(dpP1, dpP0)

        ' The piece name is centred horizontally at three quarters of the height, and the cut
        ' instruction is placed one unit below it.
        dpP0.X = -dLength / 2 : dpP0.Y = dWidth * 0.75
        gsPieceName = "Front/Back"
        DrawText(dpP0, lyRuffle)

        '' Midline Marking
        dpP0.Y = dpP0.Y - 1

        ' For every branch that sets a copy count, the XData value is one less than the number
        ' printed in the "Cut" label: Flounced prints (NumTiers + 2) * 2, and Gathered or the
        ' default prints 4 with 3 copies. Pants and jumpsuits print Cut 2 with no XData.
        Select Case giGarmentType
            Case gtDress, gtSkirt   ' Skirt, Shorts 
                Select Case udtStyleText.LStyle
                    Case "Flounced" ' Flounced, Flounced Culottes
                        ' Example: NumTiers 2 gives "Cut 8", and the copies XData on the text
                        ' entity is 7.
                        gsPieceName = "Cut " & ((udtStyle.NumTiers + 2) * 2)
                        DrawTextToAngle(dpP0, 0.0)
                        '' Set number of copies Xdata
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetNumCopiesXData(glEHandle0, (((udtStyle.NumTiers + 2) * 2) - 1))
                    Case "Petticoat" ' Petticoat
                        gsPieceName = "Cut as specified in Guide Sheet"
                        DrawTextToAngle(dpP0, 0.0)
                    Case Else   ' Gathered,  Culottes
                        gsPieceName = "Cut 4"
                        DrawTextToAngle(dpP0, 0.0)
                        ' Set number of copies Xdata
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetNumCopiesXData(glEHandle0, 3)
                End Select
            Case gtJumpsuit, gtPants ' pants, tights
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0.0)
            Case Else   '' default is "Cut 4"
                gsPieceName = "Cut 4"
                DrawTextToAngle(dpP0, 0.0)
                ' Set number of copies Xdata
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, 3)

        End Select

        ' Separate this piece
        Select Case giGarmentType
            ' Each offset passed to SeparatePieces depends on the garment type; pants use dLength
            ' + 6 to the right and twice the ruffle height downward.
            Case gtJumpsuit, gtPants '' pant
                dpP0.X = dLength + 6 : dpP0.Y = -(dWidth * 2)
            Case gtDress, gtSkirt '' shorts
                dpP0.X = 0.0 : dpP0.Y = -(udtSetting.RuffleWidth * 4)
            Case Else
                dpP0.X = 0.0 : dpP0.Y = -(udtSetting.FinLength + (udtSetting.RuffleWidth * 4))
        End Select

        SeparatePieces(lyRuffle, dpP0)

        ' Seams are added only for a positive allowance; zero or a negative value leaves the bare
        ' outline.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, True)
        End If

    End Sub

    '; **********************************************************************************
    '; **
    '; **    CircularRuffles
    '; **
    '; **    This subroutine draws a circular ruffle.
    '; **
    '; **********************************************************************************
    Friend Sub CircularRuffles(ByVal dRuffleWidth As Double)

        Dim i As Integer = 0
        Dim Radius As Double = 0.0
        Dim dWidth As Double = 0.0
        Dim RuffleLength As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' A zero width falls back to 2. Because the parameter is ByVal, the default affects only
        ' this call and not udtSetting.
        If dRuffleWidth = 0 Then
            dRuffleWidth = 2
        End If

        i = 0
        ' Adds 0.25 to the ruffle width to give the radial depth of the outer circle.
        dWidth = dRuffleWidth + 0.25

        '' ; compute ruffle length for hip and thigh if pants
        Select Case giGarmentType
            Case gtJumpsuit, gtPants   'pants,  tights
                gdRuffleLength = gdFHemline + gdBHemline
            Case Else
                gdRuffleLength = (gdFHemline + gdBHemline) * 2
        End Select

        '' for flounce only
        Select Case udtStyleText.LStyle
            ' Flounced tiers get no seam allowance added to the circumference; every other style
            ' adds SeamAll at both ends.
            Case "Flounced" ' Flounced, Flounced Culottes    ; No seamallowance bet tiers.
                RuffleLength = gdRuffleLength
            Case Else
                RuffleLength = gdRuffleLength + (udtSetting.SeamAll * 2)
        End Select

        ' The inner radius is chosen so its circumference equals RuffleLength. Example: hemlines
        ' 10 and 12 on a dress give gdRuffleLength 44; a gathered style with SeamAll 0.625 gives
        ' 45.25, and the radius is 45.25 / 6.2832, about 7.20.
        Radius = RuffleLength / (2 * PI)

        ' i stays 0, so both circles are centred on the origin and each passes through a point on
        ' the negative x axis at its radius.
        dpP0.X = i : dpP0.Y = i
        dpP1.X = i - Radius : dpP1.Y = i
        AddCircleBP(dpP0, dpP1)

        '' Hem width Color
        gActiveCAD.SetColor(-1, colSeams)
        ' The outer circle is drawn in the seam colour at Radius + dWidth; with the example, 7.20
        ' + 2.25 = 9.45.
        dpP0.X = i : dpP0.Y = i
        dpP1.X = i - Radius - dWidth : dpP1.Y = i
        AddCircleBP(dpP0, dpP1)

        ' The XData tags below go to the outer circle just drawn. For flounces the copy count is
        ' the tier count plus one, for 1 to 3 tiers only; any other tier count leaves the circle
        ' untagged.
        Select Case giGarmentType
            Case gtDress, gtSkirt ' skirt, shorts
                Select Case udtStyleText.LStyle
                    Case "Flounced" ' Flounced, Flounced Culottes
                        Select Case udtStyle.NumTiers
                            Case 1  ' skirt with 1 tier
                                '' Set number of copies xdata to 2 for peplum template.
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                SetNumCopiesXData(glEHandle0, 2)
                            Case 2  ' skirt with 2 tiers
                                '' Set number of copies xdata to 3 for peplum template.
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                SetNumCopiesXData(glEHandle0, 3)
                            Case 3 ' skirt with 3 tiers
                                '' Set number of copies xdata to 4 for peplum template.
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                SetNumCopiesXData(glEHandle0, 4)

                        End Select

                    Case Else ' gathered skirt,  culottes, petticoat
                        '' set do not copy xdata for form template
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetDoNotCopyXData(glEHandle0)
                End Select

            Case gtTop, gtJacket, gtSheath ''waistband, front band, back yoke
                '' set do not copy xdata for form template
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetDoNotCopyXData(glEHandle0)
        End Select

        ' A radial line across the ring on the negative x axis, from the inner radius less the
        ' seam allowance out to the outer circle. Example: radius 7.20, SeamAll 0.625 and dWidth
        ' 2.25 give x from -6.575 to -9.45.
        dpP0.X = i - Radius + udtSetting.SeamAll : dpP0.Y = i
        dpP1.X = i - Radius - dWidth : dpP1.Y = i
        AddLineBP(dpP0, dpP1)

        ' With a positive allowance, a circle of radius Radius - SeamAll is added inside the inner
        ' edge.
        If udtSetting.SeamAll > 0 Then
            '' remove seam allowance w/center point
            dpP0.X = i : dpP0.Y = i
            dpP1.X = i - Radius + udtSetting.SeamAll : dpP1.Y = i
            AddCircleBP(dpP0, dpP1)
        End If

        '' Label Midline Marking
        dpP0.X = i : dpP0.Y = i
        DrawText(dpP0, lyRuffle)
        dpP0.Y = dpP0.Y - 1

        Select Case giGarmentType
            Case gtDress, gtSkirt ''; skirt/shorts
                If udtStyleText.LStyle = "Flounced" Then
                    ' The tier count in this label comes from udtStyleText rather than from
                    ' udtStyle.
                    gsPieceName = "Cut " & udtStyleText.NumTiers
                    dpP0.Y = dpP0.Y - 0.375
                    DrawTextToAngle(dpP0, 0.0)
                End If
        End Select

        gsPieceName = "1/4 in (.6 cm) Hem"
        dpP0.Y = dpP0.Y - 0.25
        DrawTextToAngle(dpP0, 0.0)

        ' The offset depends on garment and style. Garment types with no matching case assign
        ' nothing, so SeparatePieces receives the last label position left in dpP0.
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath '' waistband, front band, back yoke
                dpP0.X = -3 : dpP0.Y = -(udtSetting.FinLength + udtSetting.HemWidth + (udtSetting.RuffleWidth * 7))
            Case gtDress ''shorts, skirt
                Select Case udtStyle.LStyle
                    Case 8  ''cabana
                        dpP0.X = udtSetting.FinLength + 8 : dpP0.Y = 3
                        ' The cabana style (LStyle 8) jumps past the ULength selection to the
                        ' label at the end of the gtDress branch. ULength values outside 1 to 4
                        ' also leave dpP0 at the last label position.
                        GoTo nextline
                    Case Else
                End Select

                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.X = -3 : dpP0.Y = -(udtSetting.FinLength / 2)
                    Case 3, 4
                        dpP0.X = -(udtSetting.FinLength + 3) : dpP0.Y = -(udtSetting.FinLength * 1.5)
                    Case Else

                End Select
nextline:
            Case gtPants
                dpP0.X = 12 : dpP0.Y = 8
            Case gtSkirt ''shorts
                Select Case udtStyleText.LStyle
                    Case "Cabana"
                        dpP0.X = udtSetting.FinLength + 8 : dpP0.Y = 3
                    Case Else
                        dpP0.X = udtSetting.FinLength : dpP0.Y = 3
                End Select
            Case Else
        End Select

        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    PointedTemplate
    '; **
    '; **    This subroutine draws a pointed template.
    '; **
    '; **********************************************************************************
    Friend Sub PointedTemplate()

        Dim RuffleLength As Double = 0.0
        Dim dWidth As Double = 0.0
        Dim TriLength As Double = 0.0
        Dim TriWidth As Double = 0.0

        Dim FoldLength As Double = 0.0
        Dim X As Double = 0.0

        Dim sqx As Double = 0.0

        Dim Notch As Integer = 0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' A zero ruffle width is replaced with 2 in the shared settings themselves, so the default
        ' persists for later routines.
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        RuffleLength = gdRuffleLength
        TriLength = 2.0
        dWidth = udtSetting.RuffleWidth

        FoldLength = RuffleLength / TriLength
        ' The template covers a fixed span of four 2-unit triangles, so sqx is 8 whatever the
        ' ruffle length.
        sqx = TriLength * 4
        TriWidth = TriLength

        '' Draw Hem Rectangle
        gActiveCAD.SetColor(-1, colSeams) '' set lt color to hem lt color
        ' This hem line sits one seam allowance above the top edge and runs 0.25 past each side,
        ' from -0.25 to 8.25. It is the entity tagged do-not-copy just below.
        dpP0.X = -0.25 : dpP0.Y = dWidth + udtSetting.SeamAll
        dpP1.X = sqx + 0.25 : dpP1.Y = dWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)
        ''set do not copy
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        gActiveCAD.SetColor(-1, colRuffle) '' set lt color to default.
        '' Draw the original rectangle
        dpP0.X = 0.0 : dpP0.Y = dWidth
        dpP1.X = sqx : dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0 : dpP0.Y = dWidth
        dpP1.X = 0.0 : dpP1.Y = dWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        dpP0.X = sqx : dpP0.Y = dWidth
        dpP1.X = sqx : dpP1.Y = dWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        '' draws the lines of the pointed template (4)
        For Notch = 1 To 4
            '' draw 1st line of each triangle
            '' draw 2nd line of each  triangle

            dpP0.X = 0.0 + X : dpP0.Y = dWidth
            ' Trace of this loop: on Notch 1, X = 0 and TriWidth = 2, so the legs run from (0,
            ' dWidth) and (2, dWidth) down to the point (1, 0). The updates then give X = 2 and
            ' TriWidth = 4 with the point at 3, and later the points fall at 5 and 7. Four teeth
            ' fill the 0 to 8 span.
            dpP1.X = (TriWidth + X) / 2 : dpP1.Y = 0.0
            AddLineBP(dpP0, dpP1)

            dpP0.X = TriWidth : dpP0.Y = dWidth
            dpP1.X = (TriWidth + X) / 2
            dpP1.Y = 0.0
            AddLineBP(dpP0, dpP1)
            ' X moves to the left edge of the next tooth and TriWidth to its right edge, both
            ' stepping by TriLength.
            X = TriLength * Notch
            TriWidth = TriWidth + TriLength

        Next
        '' reset  TriWidth and X
        X = 0.0 : TriWidth = TriLength

        '' draws the seamallowance lines of the pointed template (8)
        gActiveCAD.SetColor(-1, colSeams) '' set lt color to hem lt color
        ' The same four teeth are drawn again, shifted down by 0.559, as seam-allowance lines in
        ' the seam colour; X and TriWidth were reset first so the teeth line up with the outline.
        For Notch = 1 To 4
            '' draw 1st line of each triangle
            '' draw 2nd line of each  triangle

            dpP0.X = 0.0 + X : dpP0.Y = dWidth - 0.559 '' .559  is the seamallowance point for bottom 
            ' Each apex of the seam-allowance teeth sits 0.559 below the baseline, directly under
            ' the matching outline apex.
            dpP1.X = (TriWidth + X) / 2 : dpP1.Y = -0.559
            AddLineBP(dpP0, dpP1)


            dpP0.X = TriWidth : dpP0.Y = dWidth - 0.559
            dpP1.X = (TriWidth + X) / 2
            dpP1.Y = -0.559
            AddLineBP(dpP0, dpP1)
            X = TriLength * Notch
            TriWidth = TriWidth + TriLength

        Next

        '' Add SeamAllowance on sides of pointed template (6)
        '' draw 1st side seamallowance
        dpP0.X = -0.25 : dpP0.Y = dWidth + udtSetting.SeamAll
        ' The left side allowance is a vertical line at x = -0.25 that runs from the hem line down
        ' to dWidth - 0.059.
        dpP1.X = -0.25 : dpP1.Y = dWidth - 0.059
        AddLineBP(dpP0, dpP1)

        dpP0.X = -0.25 : dpP0.Y = dWidth - 0.059
        ' The second assignment to dpP0 is the one used, so this segment slants from (0, dWidth -
        ' 0.559) up to (-0.25, dWidth - 0.059), the end of the vertical line just drawn.
        dpP0.X = 0.0 : dpP0.Y = dWidth - 0.559
        AddLineBP(dpP0, dpP1)


        '' draw 2nd side seamallowance
        dpP0.X = TriWidth - TriLength + 0.25 : dpP0.Y = dWidth + udtSetting.SeamAll
        dpP1.X = TriWidth - TriLength + 0.25 : dpP1.Y = dWidth - 0.059
        AddLineBP(dpP0, dpP1)

        dpP0.X = TriWidth - TriLength + 0.25 : dpP0.Y = dWidth - 0.059
        ' As on the left, only the second dpP0 assignment is used: the slant runs from (8, dWidth
        ' - 0.559) to (8.25, dWidth - 0.059).
        dpP0.X = TriWidth - TriLength : dpP0.Y = dWidth - 0.559
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.25 : dpP0.Y = dWidth
        gsPieceName = "Pointed Template"
        DrawText(dpP0, lyRuffle)

        '' ; Separate this piece
        dpP0.X = 7.0 : dpP0.Y = 0.0
        ' The template is moved 7 units to the right, whatever the garment.
        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    ScallopedTemplate
    '; **
    '; **    This subroutine draws a scalloped template.
    '; **
    '; **********************************************************************************
    Friend Sub ScallopedTemplate()

        Dim RuffleLength As Double = 0.0
        Dim dWidth As Double = 0.0
        Dim TriLength As Double = 0.0
        Dim TriWidth As Double = 0.0

        Dim FoldLength As Double
        Dim X As Double = 0.0

        Dim sqx As Double = 0.0

        Dim Notch As Integer = 0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' A zero ruffle width is written back as 2 into the shared settings, as in the pointed
        ' template.
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        RuffleLength = gdRuffleLength
        TriLength = 2.0
        dWidth = udtSetting.RuffleWidth

        FoldLength = RuffleLength / TriLength
        sqx = TriLength * 4
        TriWidth = TriLength

        '' Draw Hem Rectangle
        gActiveCAD.SetColor(-1, colSeams) '' set lt color to hem lt color
        dpP0.X = -0.25 : dpP0.Y = dWidth + udtSetting.SeamAll
        dpP1.X = sqx + 0.25 : dpP1.Y = dWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        ''set do not copy
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        gActiveCAD.SetColor(-1, colRuffle) '' set lt color to default.
        '' Draw the original rectangle
        dpP0.X = 0.0 : dpP0.Y = dWidth
        dpP1.X = sqx : dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0 : dpP0.Y = dWidth
        dpP1.X = 0.0 : dpP1.Y = dWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        dpP0.X = sqx : dpP0.Y = dWidth
        dpP1.X = sqx : dpP1.Y = dWidth + udtSetting.SeamAll
        AddLineBP(dpP0, dpP1)

        '' draws the scallops of the template (4)
        Dim dpPtA As Point2d
        Dim dpPtB As Point2d
        ' Three points define each scallop arc: dpPtA at the left top corner, dpPtB from Locate,
        ' and dpPtC at the right top corner.
        Dim dpPtC As Point2d

        For Notch = 1 To 4

            ' The loop steps X and TriWidth exactly as the pointed template does, so the four
            ' scallops span 0 to 2, 2 to 4, 4 to 6 and 6 to 8.
            dpP0.X = 0.0 + X : dpP0.Y = dWidth
            dpP1.X = (TriWidth + X) / 2 : dpP1.Y = 0.0
            dpPtA.X = dpP0.X : dpPtA.Y = dpP0.Y
            ' Locate is given the scallop's top-left corner, the point below its centre at y = 0,
            ' and 0.25; the point it writes into dpPtB is used as the middle point of the arc.
            Locate(dpP0, dpP1, 0.25, dpPtB)
            dpP0.X = TriWidth : dpP0.Y = dWidth
            dpPtC.X = dpP0.X : dpPtC.Y = dpP0.Y
            ' The arc runs from dpPtA through dpPtB to dpPtC, replacing the two straight legs of
            ' the pointed version.
            AddArcBP(dpPtA, dpPtB, dpPtC)

            X = TriLength * Notch
            TriWidth = TriWidth + TriLength

        Next
        '' reset  TriWidth and X
        X = 0.0 : TriWidth = TriLength

        '' draws the seamallowance lines of the scalloped template (8)
        gActiveCAD.SetColor(-1, colSeams) '' set lt color to hem lt color

        For Notch = 1 To 4

            ' The seam-allowance scallops repeat the outline 0.559 lower; dpPtB is computed from
            ' the lowered corner and apex points.
            dpP0.X = 0.0 + X : dpP0.Y = dWidth - 0.559 '' .559  is the seamallowance point for bottom 
            dpP1.X = (TriWidth + X) / 2 : dpP1.Y = -0.559
            dpPtA.X = dpP0.X : dpPtA.Y = dpP0.Y
            Locate(dpP0, dpP1, 0.25, dpPtB)
            dpP0.X = TriWidth : dpP0.Y = dWidth - 0.559
            dpPtC.X = dpP0.X : dpPtC.Y = dpP0.Y
            AddArcBP(dpPtA, dpPtB, dpPtC)


            X = TriLength * Notch
            TriWidth = TriWidth + TriLength

        Next

        '' Add SeamAllowance on sides of scalloped template (6)
        '' draw 1st side seamallowance
        dpP0.X = -0.25 : dpP0.Y = dWidth + udtSetting.SeamAll
        dpP1.X = -0.25 : dpP1.Y = dWidth - 0.059
        AddLineBP(dpP0, dpP1)

        dpP0.X = -0.25 : dpP0.Y = dWidth - 0.059
        dpP0.X = 0.0 : dpP0.Y = dWidth - 0.559
        AddLineBP(dpP0, dpP1)


        '' draw 2nd side seamallowance
        dpP0.X = TriWidth - TriLength + 0.25 : dpP0.Y = dWidth + udtSetting.SeamAll
        ' TriWidth ends the second loop at 10, so the right side seam lines sit at x = 8.25 and 8,
        ' the same geometry as the pointed template.
        dpP1.X = TriWidth - TriLength + 0.25 : dpP1.Y = dWidth - 0.059
        AddLineBP(dpP0, dpP1)

        dpP0.X = TriWidth - TriLength + 0.25 : dpP0.Y = dWidth - 0.059
        dpP0.X = TriWidth - TriLength : dpP0.Y = dWidth - 0.559
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.25 : dpP0.Y = dWidth
        ' The label is placed at (0.25, dWidth), on the template's top edge.
        gsPieceName = "Scalloped Template"
        DrawText(dpP0, lyRuffle)

        '' ; Separate this piece
        dpP0.X = 7.0 : dpP0.Y = 0.0
        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    TriangleGodet
    '; **
    '; **    This subroutine draws a godet.
    '; **
    '; **********************************************************************************
    Friend Sub TriangleGodet()

        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim GodetRadians As Double = 0.0

        ' A zero godet width is replaced with 10 in the shared settings, so the default persists.
        If udtSetting.GodetWidth = 0 Then
            udtSetting.GodetWidth = 10
        End If

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The godet hangs from its apex at (0, GodetHeight); dpP1 at the origin marks the centre
        ' of the hem arc.
        dpP0.X = 0.0 : dpP0.Y = udtSetting.GodetHeight
        dpP1.X = 0.0 : dpP1.Y = 0.0

        ' Converts half the godet width into an angle relative to the apex-to-origin line, and
        ' this angle is applied on either side.
        GodetRadians = INCHtoRAD(dpP0, dpP1, udtSetting.GodetWidth / 2)
        ' Both legs have length GodetHeight, measured from the apex and turned by plus and minus
        ' the angle, so P1 and P2 lie symmetrically about the y axis.
        LinePt(dpP0, dpP1, udtSetting.GodetHeight, GodetRadians, P1)
        LinePt(dpP0, dpP1, udtSetting.GodetHeight, -GodetRadians, P2)
        AddLineBP(dpP0, P1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' Only the first leg gets the do-not-copy tag, because Last is read right after it and
        ' before the second leg is drawn.
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP0, P2)
        ' The hem is an arc from P1 through the origin to P2, closing the wedge.
        AddArcBP(P1, dpP1, P2)
        dpP0.X = 0 : dpP0.Y = 2
        gsPieceName = "Godet"
        DrawText(dpP0, lyRuffle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, True)
        End If

        ' The godet is moved 20 units to the right; the other godet shapes use 15.
        dpP0.X = 20 : dpP0.Y = 0
        SeparatePieces(lyRuffle, dpP0)
    End Sub

    '; **********************************************************************************
    '; **
    '; **    CircularGodet
    '; **
    '; **    This subroutine draws a circular godet.
    '; **
    '; **********************************************************************************
    Friend Sub CircularGodet()

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The circle is centred at (0, GodetHeight) and passes through the origin, so its radius
        ' equals GodetHeight.
        dpP0.X = 0 : dpP0.Y = udtSetting.GodetHeight
        dpP1.X = 0 : dpP1.Y = 0.0
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        ' Markings and a filled circle are added at the centre after the outline is tagged, so the
        ' tag stays on the circle.
        DrawMarkings(dpP0, dpP1)
        FilledCircleMarking(dpP0)
        dpP0.X = 0.5 : dpP0.Y = 2
        gsPieceName = "Godet"
        DrawText(dpP0, lyRuffle)

        If udtSetting.SeamAll > 0 Then
            ' The seam line is a second circle on the same centre through (0, -SeamAll), giving
            ' radius GodetHeight + SeamAll.
            dpP0.X = 0 : dpP0.Y = udtSetting.GodetHeight
            dpP1.X = 0 : dpP1.Y = -(udtSetting.SeamAll)
            AddCircleBP(dpP0, dpP1)
        End If

        dpP0.X = 15 : dpP0.Y = 0
        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    SemiCircleGodet
    '; **
    '; **    This subroutine draws a semicircular godet.
    '; **
    '; **********************************************************************************
    Friend Sub SemiCircleGodet()

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' The straight edge runs from (2H, 0) to the origin, where H is GodetHeight; the arc
        ' through (H, H) makes a half circle of radius H centred at (H, 0). With H = 6, the span
        ' is 12 and the crown is at (6, 6).
        dpP0.X = udtSetting.GodetHeight * 2 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        '' ; set do not copy xdata for form template
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        dpP0.X = udtSetting.GodetHeight * 2 : dpP0.Y = 0
        dpP1.X = udtSetting.GodetHeight : dpP1.Y = udtSetting.GodetHeight
        dpP2.X = 0 : dpP2.Y = 0.0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtSetting.GodetHeight : dpP0.Y = 0
        ' The filled circle marks the centre of the straight edge at (H, 0).
        FilledCircleMarking(dpP0)
        dpP0.X = udtSetting.GodetHeight : dpP0.Y = udtSetting.GodetHeight / 2
        gsPieceName = "Godet"
        DrawText(dpP0, lyRuffle)

        If udtSetting.SeamAll > 0 Then
            ' The seam outline is offset by SeamAll: a base line at y = -SeamAll that extends
            ' SeamAll past each end, and an arc through (H, H + SeamAll).
            dpP0.X = (udtSetting.GodetHeight * 2) + udtSetting.SeamAll : dpP0.Y = -udtSetting.SeamAll
            dpP1.X = -udtSetting.SeamAll : dpP1.Y = -udtSetting.SeamAll
            AddLineBP(dpP0, dpP1)
            dpP0.X = (udtSetting.GodetHeight * 2) + udtSetting.SeamAll : dpP0.Y = -udtSetting.SeamAll
            dpP1.X = (udtSetting.GodetHeight) : dpP1.Y = (udtSetting.GodetHeight) + udtSetting.SeamAll
            dpP2.X = -udtSetting.SeamAll : dpP2.Y = -udtSetting.SeamAll
            AddArcBP(dpP0, dpP1, dpP2)
        End If

        dpP0.X = 15 : dpP0.Y = 0
        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    DrawRoundedGodet
    '; **
    '; **    This subroutine draws a rounded godet.
    '; **
    '; **********************************************************************************
    Friend Sub DrawRoundedGodet()
        Dim P1 As Point2d
        Dim GodetRadians As Double
        Dim dLineLength As Double
        Dim LIPT As Point2d
        Dim RIPT As Point2d
        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' Both side legs start 0.75 below GodetHeight, at x = 0 and at x = GodetWidth.
        dpP0.X = 0.0 : dpP0.Y = udtSetting.GodetHeight - 0.75
        dpP1.X = 0.0 : dpP1.Y = 0.0

        ' The leg splay angle comes from a fixed 2-unit offset, not from the godet width.
        GodetRadians = INCHtoRAD(dpP0, dpP1, 2)

        dpP0.X = 0.0 : dpP0.Y = udtSetting.GodetHeight - 0.75
        dpP1.X = 0.0 : dpP1.Y = 0.0
        dLineLength = LINELENGTH(dpP0, dpP1)

        ' The left leg keeps the full vertical length and is turned by the negative angle; the
        ' right leg is turned by the positive angle.
        LinePt(dpP0, dpP1, dLineLength, -GodetRadians, LIPT)
        AddLineBP(dpP0, LIPT)

        dpP0.X = udtSetting.GodetWidth : dpP0.Y = udtSetting.GodetHeight - 0.75
        dpP1.X = udtSetting.GodetWidth : dpP1.Y = 0.0
        dLineLength = LINELENGTH(dpP0, dpP1)

        LinePt(dpP0, dpP1, dLineLength, GodetRadians, RIPT)
        AddLineBP(dpP0, RIPT)

        dpP0.X = 0.0 : dpP0.Y = udtSetting.GodetHeight - 0.75
        P1.X = udtSetting.GodetWidth / 2 : P1.Y = 0.0
        ' The top is an arc from (0, H - 0.75) through (GodetWidth / 2, H) to (GodetWidth, H -
        ' 0.75), so its crown rises 0.75 above the leg tops.
        dpP1.X = P1.X : dpP1.Y = P1.Y + udtSetting.GodetHeight
        dpP2.X = udtSetting.GodetWidth : dpP2.Y = udtSetting.GodetHeight - 0.75
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 0 : dpP0.Y = 1
        gsPieceName = "Godet"
        DrawText(dpP0, lyRuffle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, True)
        End If

        dpP0.X = 15 : dpP0.Y = 0
        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    OffsetFlounceHemline
    '; **
    '; **    This subroutine draws an OffsetFlounceHemline.
    '; **
    '; **********************************************************************************
    Friend Sub OffsetFlounceHemline()

        Dim dWidth As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' A zero ruffle width is written back as 2 into the shared settings.
        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        ' Overwrites the shared gdRuffleLength with the plain front-plus-back hemline, ignoring
        ' gathers and seams.
        gdRuffleLength = gdFHemline + gdBHemline

        dWidth = udtSetting.RuffleWidth

        ' calculations
        Dim circleCircumference As Double = gdRuffleLength * 2
        Dim circleRadius As Double = circleCircumference / (2 * PI)

        dpP0.X = 0 : dpP0.Y = 0 ' set center point
        dpP1.X = 0 : dpP1.Y = -circleRadius ' set radius
        ' The first circle is centred on the origin and passes through (0, -circleRadius).
        AddCircleBP(dpP0, dpP1)

        'color of ruffles
        gActiveCAD.SetColor(-1, colSeams)
        '' draw seamallowance line
        dpP0.X = 0 : dpP0.Y = -circleRadius
        dpP1.X = 0 : dpP1.Y = circleRadius + dWidth
        AddCircleBP(dpP0, dpP1)

        ' A vertical line above the origin, from circleRadius - SeamAll up to circleRadius +
        ' dWidth; this line, not a circle, is the entity tagged do-not-copy.
        dpP0.X = 0 : dpP0.Y = circleRadius - udtSetting.SeamAll
        dpP1.X = 0 : dpP1.Y = circleRadius + dWidth
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        '' remove seam allowance w/center point
        If udtSetting.SeamAll > 0 Then
            ' With a positive allowance, a circle of radius circleRadius - SeamAll is added about
            ' the origin, and the colour is set back to the ruffle colour for the redraw that
            ' follows.
            dpP0.X = 0 : dpP0.Y = 0
            dpP1.X = 0 : dpP1.Y = -circleRadius + udtSetting.SeamAll
            AddCircleBP(dpP0, dpP1)
            gActiveCAD.SetColor(-1, colRuffle)
            '' draw inner cirlce again because the center point got erased.
            dpP0.X = 0 : dpP0.Y = -circleRadius
            dpP1.X = 0 : dpP1.Y = circleRadius + dWidth - 0.25
            AddCircleBP(dpP0, dpP1)
        End If

        '' Label Midline Marking
        dpP0.X = (circleRadius + 0.5) : dpP0.Y = 0
        gsPieceName = "Graduated Ruffle"
        DrawText(dpP0, lyRuffle)

        ' Separate this piece
        Select Case giGarmentType
            ' Garment types that match no case keep dpP0 at the label position for SeparatePieces.
            Case gtTop, gtJacket, gtSheath '' waistband, front band, back yoke
                dpP0.X = -3 : dpP0.Y = -(udtSetting.FinLength + (udtSetting.RuffleWidth * 8))
            Case gtDress ''shorts, skirt
                Select Case udtStyle.ULength
                    Case 1, 2
                        dpP0.X = -3 : dpP0.Y = -(udtSetting.FinLength)
                    Case 3, 4
                        dpP0.X = -(udtSetting.FinLength + 3) : dpP0.Y = -(udtSetting.FinLength * 2)
                    Case Else

                End Select

            Case gtSkirt ''shorts
                dpP0.X = -3 : dpP0.Y = -(udtSetting.FinLength)

        End Select

        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    HandkerchiefFlounce
    '; **
    '; **    This subroutine draws a handkerchieft flounce.
    '; **
    '; **********************************************************************************
    Friend Sub HandkerchiefFlounce(ByVal dRuffleWidth As Double)

        Dim InnerRadius As Double = 0.0
        Dim OuterRadius As Double = 0.0
        Dim RuffleLength As Double = 0.0
        Dim dpMidPt As Point2d

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' Flounced skirts and dresses take length from the hemlines; every other case doubles
        ' gdRuffleLength. Both add SeamAll at both ends.
        Select Case giGarmentType
            Case gtDress, gtSkirt '' skirt/shorts
                If udtStyleText.LStyle = "Flounced" Then   '' bands between flounces
                    RuffleLength = (gdFHemline + gdBHemline) * 2 + (udtSetting.SeamAll * 2)
                Else   '' standard flounce
                    RuffleLength = (gdRuffleLength * 2) + (udtSetting.SeamAll * 2)
                End If
            Case Else
                RuffleLength = (gdRuffleLength * 2) + (udtSetting.SeamAll * 2)
        End Select

        ' Multiplying by 2 after dividing by 2π makes InnerRadius = RuffleLength / π. Example:
        ' gdRuffleLength 40 and SeamAll 0.625 give 81.25, and an inner radius of about 25.86.
        InnerRadius = (RuffleLength) / (2 * PI) * (2)
        ' Despite the name, this is a band depth added outward from the inner arc rather than a
        ' radius about the origin.
        OuterRadius = dRuffleWidth + 0.25 ' 0.25" seam allowance around inner radius

        '' draw cw arc
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = -InnerRadius
        dpP2.X = InnerRadius : dpP2.Y = 0
        ' The quarter arc runs clockwise from (0, -InnerRadius) to (InnerRadius, 0) through the
        ' point 45 degrees along it, which LinePt works out from the centre.
        LinePt(dpP0, dpP1, InnerRadius, gd45Angle, dpMidPt) ' point on the arc at 45 degrees
        AddArcBP(dpP1, dpMidPt, dpP2)

        ' The straight segments close the piece into a square corner of side InnerRadius +
        ' OuterRadius around the quarter arc.
        dpP0.X = 0 : dpP0.Y = -InnerRadius
        dpP1.X = 0 : dpP1.Y = -(InnerRadius + OuterRadius)
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = -(InnerRadius + OuterRadius)
        dpP1.X = InnerRadius + OuterRadius : dpP1.Y = -(InnerRadius + OuterRadius)
        AddLineBP(dpP0, dpP1)
        dpP0.X = InnerRadius : dpP0.Y = 0
        dpP1.X = InnerRadius + OuterRadius : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = InnerRadius + OuterRadius : dpP0.Y = -(InnerRadius + OuterRadius)
        dpP1.X = InnerRadius + OuterRadius : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' add seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, True)
        End If
        '' label Midline Marking
        dpP0.X = InnerRadius : dpP0.Y = -InnerRadius

        gsPieceName = "Front/Back"
        DrawText(dpP0, lyRuffle)
        dpP0.Y = dpP0.Y - 1
        ' Flounced bands get the (NumTiers + 2) * 2 cut count with one fewer in XData; every other
        ' case prints Cut 2 and sets no copy count.
        Select Case giGarmentType
            Case gtDress, gtSkirt ''; skirt, shorts
                If udtStyleText.LStyle = "Flounced" Then   '' bands between flounces
                    gsPieceName = "Cut " & ((udtStyle.NumTiers + 2) * 2)
                    DrawTextToAngle(dpP0, 0.0)
                    '' Set number of copies Xdata
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, (((udtStyle.NumTiers + 2) * 2) - 1))
                    ' Skirt and dress pieces move left by the body width plus 10; other garments
                    ' go to (10, 20).
                    dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = 0
                    SeparatePieces(lyRuffle, dpP0)
                Else   '' standard flounce
                    gsPieceName = "Cut 2"
                    DrawTextToAngle(dpP0, 0.0)
                    dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -(udtSetting.FinLength / 2)
                    SeparatePieces(lyRuffle, dpP0)
                End If
            Case Else
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0.0)
                dpP0.X = 10 : dpP0.Y = 20
                SeparatePieces(lyRuffle, dpP0)

        End Select

    End Sub

    '; **********************************************************************************
    '; **
    '; **    RibbingHem
    '; **
    '; **    This subroutine draws a ribbing hem.
    '; **
    '; **********************************************************************************
    Friend Sub RibbingHem()

        Dim RibbingLength As Double = 0.0
        Dim RibbingWidth As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        ' Ribbing is cut to 90% of the front plus back hemline and stored back into
        ' gdRuffleLength. Example: 10 + 12 gives 19.8.
        gdRuffleLength = (gdFHemline + gdBHemline) * 1 * 0.9

        RibbingLength = gdRuffleLength
        RibbingWidth = udtSetting.RuffleWidth

        ' The centre-back line spans the full height plus a seam allowance above and below; it
        ' stands in for the left edge, which gets no AddLineBP segment.
        dpP0.X = 0 : dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0 : dpP1.Y = udtSetting.RuffleWidth + udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = RibbingLength : dpP1.Y = udtSetting.RuffleWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RibbingLength : dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = RibbingLength : dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0.0
        dpP1.X = RibbingLength : dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)

        '' label piece
        dpP0.X = 1 : dpP0.Y = 1

        gsPieceName = "Front and Back Ribbing"
        DrawText(dpP0, lyRuffle)

        If udtSetting.SeamAll > 0 Then
            ' Both ribbing routines pass False to AddSeams, whereas the godets, straight and
            ' circular pieces pass True.
            AddSeams(lyRuffle, colRuffle, False)
        End If

        '' ; Separate this piece
        Select Case giGarmentType
            Case gtDress, gtSkirt ' skirt, shorts 

                ' Skirts and dresses move down by half the finished length; other garments move
                ' down by twice it.
                dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -(udtSetting.FinLength / 2)
                SeparatePieces(lyRuffle, dpP0)

            Case Else
                dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -(udtSetting.FinLength * 2)
                SeparatePieces(lyRuffle, dpP0)

        End Select

    End Sub

    '; **********************************************************************************
    '; **
    '; **    PantRibbingHem
    '; **
    '; **    This subroutine draws a pant ribbing hem.
    '; **
    '; **********************************************************************************
    Friend Sub PantRibbingHem()
        Dim RibbingLength As Double = 0.0
        Dim RibbingWidth As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        ' Pant ribbing uses 80% of the hemline sum, also stored back into gdRuffleLength. Example:
        ' 22 gives 17.6.
        gdRuffleLength = (gdFHemline + gdBHemline) * 0.8
        RibbingLength = gdRuffleLength
        RibbingWidth = udtSetting.RuffleWidth

        ' A closed rectangle, RibbingLength wide and RuffleWidth tall, with its bottom-left corner
        ' at the origin.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtSetting.RuffleWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = RibbingLength : dpP1.Y = udtSetting.RuffleWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = RibbingLength : dpP0.Y = udtSetting.RuffleWidth
        dpP1.X = RibbingLength : dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 0.0
        dpP1.X = RibbingLength : dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)

        '' label piece
        dpP0.X = 1 : dpP0.Y = 1

        gsPieceName = "Ribbing"
        DrawText(dpP0, lyRuffle)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, False)
        End If

        '' ; Separate this piece
        dpP0.X = 6 : dpP0.Y = -5
        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    TaperedRuffles
    '; **
    '; **    This subroutine draws a tapered ruffle.
    '; **
    '; **********************************************************************************
    Friend Sub TaperedRuffles()

        Dim RuffleLength As Double
        Dim dWidth As Double
        Dim LpointA As Double

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        If udtSetting.RuffleWidth = 0 Then
            udtSetting.RuffleWidth = 2
        End If

        ' The length is the gathered length, and each tapered end takes one eighth of it. Example:
        ' gdRuffleLength 40 and RuffleGathers 2 give 80, with straight edges from x = 10 to 70.
        RuffleLength = gdRuffleLength * udtSetting.RuffleGathers
        dWidth = udtSetting.RuffleWidth
        LpointA = RuffleLength / 8

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = RuffleLength : dpP1.Y = 0
        ' The centre line along y = 0 is passed to DrawMarkings; the piece is symmetric above and
        ' below it at plus and minus dWidth.
        DrawMarkings(dpP0, dpP1)
        dpP0.X = LpointA : dpP0.Y = dWidth
        dpP1.X = RuffleLength - LpointA : dpP1.Y = dWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = LpointA : dpP0.Y = -dWidth
        dpP1.X = RuffleLength - LpointA : dpP1.Y = -dWidth
        AddLineBP(dpP0, dpP1)
        ' Each of the four arcs runs from an end point on the centre line to a straight-edge end,
        ' through a point 0.25 short of it. Together they form the tapered ends of the top and
        ' bottom edges.
        dpP0.X = 0 : dpP0.Y = 0.0
        dpP1.X = LpointA - 0.25 : dpP1.Y = dWidth
        dpP2.X = LpointA : dpP2.Y = dWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = RuffleLength : dpP0.Y = 0.0
        dpP1.X = RuffleLength - (LpointA - 0.25) : dpP1.Y = dWidth
        dpP2.X = RuffleLength - LpointA : dpP2.Y = dWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0 : dpP0.Y = 0.0
        dpP1.X = LpointA - 0.25 : dpP1.Y = -dWidth
        dpP2.X = LpointA : dpP2.Y = -dWidth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = RuffleLength : dpP0.Y = 0.0
        dpP1.X = RuffleLength - (LpointA - 0.25) : dpP1.Y = -dWidth
        dpP2.X = RuffleLength - LpointA : dpP2.Y = -dWidth
        AddArcBP(dpP0, dpP1, dpP2)

        '' ; Separate this piece
        dpP0.X = 0.0 : dpP0.Y = -(udtSetting.FinLength + udtSetting.HemWidth + (dWidth * 2))
        ' This routine separates the piece before adding seams.
        SeparatePieces(lyRuffle, dpP0)
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, False)
        End If

    End Sub

    '; **********************************************************************************
    '; **
    '; **    KnifePleatedHem
    '; **
    '; **    This subroutine draws a KnifePleatedHem ruffle.
    '; **
    '; **********************************************************************************
    Friend Sub KnifePleatedHem(ByVal dRuffleWidth As Double)

        Dim FoldCount As Integer = 0
        Dim foldSize As Double = 0.0
        Dim FoldWidth As Double = 0.0

        Dim Fold As Integer = 0
        Dim DistanceAddedX As Double = 0.0

        Dim TotalRuffleLength As Double = 0.0

        Dim RuffleLength As Double = 0.0
        Dim TrianglePtA As Point2d
        Dim TriWidth As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' Flounced skirt bands use the hemline sum, pants use the pant hem circumference, and
        ' everything else uses gdRuffleLength.
        Select Case giGarmentType
            Case gtDress, gtSkirt ''shorts, skirt
                If udtStyleText.LStyle = "Flounced" Then '' band between flounces
                    RuffleLength = gdFHemline + gdBHemline
                Else '' flounce
                    RuffleLength = gdRuffleLength ''for flouncs
                End If
            Case gtJumpsuit, gtPants ''pants, tights
                RuffleLength = udtSetting.PantHemCir
            Case Else
                RuffleLength = gdRuffleLength
        End Select

        TriWidth = dRuffleWidth

        ' Largest knifepleat is 4 inches.
        FoldCount = 4 * 2 ' must be an even number
        FoldWidth = udtSetting.PleatWidth

        ' adjusts spacing of holes for pleat width (spacing needs to be the width of pleat)
        foldSize = RuffleLength / FoldCount
        ' Each of the eight pleats adds one pleat width, and half a pleat width more is added at
        ' the start. Example: RuffleLength 40 and PleatWidth 1 give 40 + 8 + 0.5 = 48.5.
        TotalRuffleLength = RuffleLength + (FoldCount * FoldWidth) + udtSetting.PleatWidth / 2

        ' Mark in pleat width - (pleat width / 2) marking at top
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = TriWidth
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = 0.0
        ' The leg half a pleat width in from the left edge is drawn as a dart leg, and the left
        ' edge itself is drawn as a plain line.
        DrawDartLeg(dpP0, dpP1)
        dpP0.X = 0.0
        dpP0.Y = TriWidth
        dpP1.X = 0.0
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)

        ' Mark in center of ruffle for buttons.
        dpP0.X = 0.125 : dpP0.Y = TriWidth / 2
        ' Shorts use the lower closure setting (1 is centre front); every other garment uses the
        ' bodice closure, where 1 or 3 is centre front. Any other value labels centre back.
        Select Case giGarmentType
            Case gtSkirt 'shorts
                If udtStyle.LClosure = 1 Then
                    DrawCFText(dpP0)
                Else
                    DrawCBText(dpP0)
                End If
            Case Else
                Select Case udtStyle.BClosure
                    Case 1, 3
                        DrawCFText(dpP0)
                    Case Else
                        DrawCBText(dpP0)
                End Select

        End Select

        ' Draws in length of ruffle to be cut and sewn.
        dpP0.X = 0.0 : dpP0.Y = TriWidth
        ' The outline has top, right and bottom edges; its left edge is the line drawn at x = 0
        ' above.
        dpP1.X = TotalRuffleLength : dpP1.Y = TriWidth

        AddLineBP(dpP0, dpP1)
        dpP0.X = TotalRuffleLength
        dpP0.Y = TriWidth
        dpP1.X = TotalRuffleLength
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        dpP0.X = TotalRuffleLength
        dpP0.Y = 0.0
        dpP1.X = 0.0
        dpP1.Y = 0.0
        AddLineBP(dpP0, dpP1)
        ' Draws in the knifepleat ruffle using foldCount & foldsize and distanceAddedX
        TrianglePtA.X = TotalRuffleLength / (FoldCount + 1)
        ' The eight pleat centres are spaced TotalRuffleLength / 9 apart, so the last one stops
        ' one step short of the right end. Example: 48.5 / 9 is about 5.39, giving centres near
        ' 5.39, 10.78 and so on up to 43.11.
        TrianglePtA.Y = TriWidth

        For Fold = 1 To FoldCount

            dpP0.X = TrianglePtA.X + DistanceAddedX
            dpP0.Y = TriWidth
            dpP1.X = TrianglePtA.X + DistanceAddedX
            dpP1.Y = 0.0

            ' Each pleat gets a centre line with a dart leg half a pleat width on each side;
            ' DistanceAddedX moves all three by one step on each pass.
            DrawPleatCenter(dpP0, dpP1)
            dpP0.X = TrianglePtA.X - (udtSetting.PleatWidth / 2) + DistanceAddedX

            dpP0.Y = TriWidth
            dpP1.X = TrianglePtA.X - (udtSetting.PleatWidth / 2) + DistanceAddedX
            dpP1.Y = 0.0
            DrawDartLeg(dpP0, dpP1)
            dpP0.X = TrianglePtA.X + (udtSetting.PleatWidth / 2) + DistanceAddedX
            dpP0.Y = TriWidth
            dpP1.X = TrianglePtA.X + (udtSetting.PleatWidth / 2) + DistanceAddedX
            dpP1.Y = 0.0
            DrawDartLeg(dpP0, dpP1)

            DistanceAddedX = DistanceAddedX + (TotalRuffleLength / (FoldCount + 1))

        Next Fold

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, False)
        End If

        ' The label is placed at a fixed x of 10, half a unit below the top edge.
        dpP0.X = 10 : dpP0.Y = TriWidth - 0.5

        gsPieceName = "Front/Back"
        DrawText(dpP0, lyRuffle)
        dpP0.Y = dpP0.Y - 1
        ' Flounced bands carry a copy count one less than the printed cut count; every other case
        ' prints Cut 2 with no XData.
        Select Case giGarmentType
            Case gtDress, gtSkirt ''; skirt, shorts
                If udtStyleText.LStyle = "Flounced" Then   '' bands between flounces
                    gsPieceName = "Cut " & ((udtStyle.NumTiers + 2) * 2)
                    DrawTextToAngle(dpP0, 0.0)
                    '' Set number of copies Xdata
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, (((udtStyle.NumTiers + 2) * 2) - 1))
                    dpP0.X = -(gdBodyWidth + 15) : dpP0.Y = -5
                    SeparatePieces(lyRuffle, dpP0)
                Else   '' standard flounce
                    gsPieceName = "Cut 2"
                    DrawTextToAngle(dpP0, 0.0)
                    dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -(udtSetting.FinLength / 2)
                    SeparatePieces(lyRuffle, dpP0)
                End If

            Case gtJumpsuit, gtPants '' tights, pants

                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0.0)
                dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -5
                SeparatePieces(lyRuffle, dpP0)
            Case Else
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0.0)
                dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -(udtSetting.FinLength * 2)
                SeparatePieces(lyRuffle, dpP0)

        End Select


    End Sub

    '; **********************************************************************************
    '; **
    '; **    PetalHemline
    '; **
    '; **    This subroutine draws a petal hemline.
    '; **
    '; **********************************************************************************
    Friend Sub PetalHemline(ByVal dRuffleWidth As Double, ByVal FHip As Double, ByVal BHip As Double)

        Dim RuffleLength As Double = 0.0
        Dim dWidth As Double = 0.0
        Dim LpointA As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' A zero width falls back to 2 for this call only, because the parameter is ByVal.
        If dRuffleWidth = 0 Then
            dRuffleWidth = 2
        End If

        ' The strip is the front hip plus back hip plus 6. Example: FHip 18 and BHip 20 give 44.
        RuffleLength = FHip + BHip + 6
        dWidth = dRuffleWidth
        LpointA = RuffleLength / 4

        ' Diamonds 3 units in from each end and the filled rectangle at BHip + 3 split the strip
        ' into the back hip (3 to 23) and the front hip (23 to 41) for the example values.
        dpP0.X = RuffleLength - 3 : dpP0.Y = 0
        DrawDiamondMarking(dpP0)
        dpP0.X = 3 : dpP0.Y = 0
        DrawDiamondMarking(dpP0)
        dpP0.X = BHip + 3 : dpP0.Y = 0
        FilledRectangleMarking(dpP0)
        dpP0.X = 0 : dpP0.Y = 0.0
        dpP1.X = RuffleLength : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0.0
        ' The two arcs meet at the centre bottom (RuffleLength / 2, -dWidth), each passing through
        ' a point 0.25 from it, so the lower edge dips into one petal below the straight top.
        dpP1.X = RuffleLength / 2 - 0.25 : dpP1.Y = -dWidth
        dpP2.X = RuffleLength / 2 : dpP2.Y = -dWidth
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = RuffleLength : dpP0.Y = 0.0
        dpP1.X = RuffleLength / 2 + 0.25 : dpP1.Y = -dWidth
        dpP2.X = RuffleLength / 2 : dpP2.Y = -dWidth
        AddArcBP(dpP0, dpP1, dpP2)


        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, True)
        End If


        '' label Midline Marking
        dpP0.X = RuffleLength / 2 : dpP0.Y = -(dWidth / 2)
        gsPieceName = "Front/Back"
        DrawText(dpP0, lyRuffle)
        dpP0.Y = dpP0.Y - 1
        ' Flounced bands use the (NumTiers + 2) * 2 cut count with one fewer in XData; other cases
        ' print Cut 2.
        Select Case giGarmentType
            Case gtDress, gtSkirt ''; skirt, shorts
                If udtStyleText.LStyle = "Flounced" Then   '' bands between flounces
                    gsPieceName = "Cut " & ((udtStyle.NumTiers + 2) * 2)
                    DrawTextToAngle(dpP0, 0.0)
                    '' Set number of copies Xdata
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, (((udtStyle.NumTiers + 2) * 2) - 1))
                    dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = 0
                    SeparatePieces(lyRuffle, dpP0)
                Else   '' standard flounce
                    gsPieceName = "Cut 2"
                    DrawTextToAngle(dpP0, 0.0)
                    dpP0.X = -(gdBodyWidth + 10) : dpP0.Y = -(udtSetting.FinLength / 2)
                    SeparatePieces(lyRuffle, dpP0)
                End If

            Case Else
                gsPieceName = "Cut 2"
                DrawTextToAngle(dpP0, 0.0)
                dpP0.X = 10 : dpP0.Y = 20
                SeparatePieces(lyRuffle, dpP0)

        End Select

    End Sub

    '; **********************************************************************************
    '; **
    '; **    DrawPantHemBand
    '; **
    '; **    This subroutine draws a pant hem band.
    '; **
    '; **********************************************************************************
    Friend Sub DrawPantHemBand()
        Dim P1 As Point2d
        Dim P2 As Point2d

        Dim tx As Double = 0.0
        Dim BandLength As Double = 0.0
        Dim bandWidth As Double = 0.0
        Dim dAdjust As Double = 0.0

        ' The two tests together cover every width: below 0.75 the adjustment is 0.25, and from
        ' 0.75 up it is 0.5.
        If udtSetting.ButtonWidth < 0.75 Then
            dAdjust = 0.25
        End If

        If udtSetting.ButtonWidth >= 0.75 Then
            dAdjust = 0.5
        End If

        gActiveCAD.SetLayer(-1, lyCuff)
        gActiveCAD.SetColor(-1, colCuff)

        ' The band is drawn at twice the ruffle width; DrawMarkings runs along its horizontal
        ' midline.
        bandWidth = udtSetting.RuffleWidth * 2

        ' Sweat pants take a third of the eased hip. Example: HipCir 38 and HipEase 4 give 14.
        ' Every other style uses the pant hem circumference.
        Select Case udtStyleText.LStyle
            Case "Sweat Pants" ' for sweat pants
                BandLength = ((udtMeas.HipCir + udtSetting.HipEase) / 3)
            Case Else
                BandLength = udtSetting.PantHemCir
        End Select

        tx = (udtSetting.ButtonWidth / 2) + dAdjust

        P1.X = 0 : P1.Y = bandWidth / 2
        P2.X = BandLength : P2.Y = bandWidth / 2
        DrawMarkings(P1, P2)

        P1.X = BandLength : P1.Y = 0.0
        P2.X = BandLength : P2.Y = bandWidth
        AddLineBP(P1, P2)

        P1.X = 0 : P1.Y = 0.0
        P2.X = BandLength : P2.Y = 0.0
        AddLineBP(P1, P2)

        P1.X = BandLength : P1.Y = bandWidth
        P2.X = 0 : P2.Y = bandWidth
        AddLineBP(P1, P2)

        P1.X = 0 : P1.Y = bandWidth
        P2.X = 0 : P2.Y = 0.0
        AddLineBP(P1, P2)

        '' label band
        P1.X = 2 : P1.Y = bandWidth - 1
        gsPieceName = "Band"
        DrawText(P1, lyCuff)

        ' The band is drawn on the cuff layer, so its seams and separation use lyCuff rather than
        ' the ruffle layer.
        If udtSetting.SeamAll > 0 Then
            '' remove seam allowance without center point
            AddSeams(lyCuff, colCuff, False)
        End If

        P1.X = 6 : P1.Y = 0

        SeparatePieces(lyCuff, P1)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    CenterBackGusset
    '; **
    '; **    This subroutine draws a center back gusset.
    '; **
    '; **********************************************************************************
    Friend Sub CenterBackGusset()
        Dim dWidth As Double
        Dim dLength As Double

        ' The gusset is a triangle with a fixed 6-unit top and a height of half the Cb
        ' measurement.
        dWidth = 6
        dLength = udtMeas.Cb / 2

        gActiveCAD.SetLayer(-1, lyCollarPlacket)
        gActiveCAD.SetColor(-1, colCollarPlacket)

        ' The apex is at the origin and the two top corners sit at plus and minus 3 across, at
        ' height dLength.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -dWidth / 2 : dpP1.Y = dLength
        dpP2.X = dWidth / 2 : dpP2.Y = dLength
        ' Locate is given the apex, a corner and dLength, and it writes its result back into that
        ' same corner variable. The lines that follow use the updated corners.
        Locate(dpP0, dpP1, dLength, dpP1)
        Locate(dpP0, dpP2, dLength, dpP2)
        AddLineBP(dpP0, dpP1)
        ' The do-not-copy tag goes to the left leg, the first line drawn.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        AddLineBP(dpP0, dpP2)
        AddLineBP(dpP1, dpP2)
        ' A circle marking is placed at the apex.
        CircleMarking(dpP0)
        dpP0.X = -1 : dpP0.Y = dLength - 2
        gsPieceName = "Center Back Gusset"
        DrawText(dpP0, lyCollarPlacket)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyCollarPlacket, colCollarPlacket, True)
        End If

        dpP0.X = 7 : dpP0.Y = 0

        SeparatePieces(lyCollarPlacket, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    ShirringTemplate
    '; **
    '; **    This subroutine draws a ShirringTemplate ruffle.
    '; **
    '; **********************************************************************************
    Friend Sub ShirringTemplate(ByVal dLength As Double)

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' A rectangle one unit tall running from x = -dLength to 0, labelled at its centre.
        dpP0.X = 0.0 : dpP0.Y = 0.0
        dpP1.X = 0.0 : dpP1.Y = 1
        AddLineBP(dpP1, dpP0)

        dpP0.X = 0.0 : dpP0.Y = 1
        dpP1.X = -dLength : dpP1.Y = 1
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dLength : dpP0.Y = 0.0
        dpP1.Y = 0.0 : dpP1.X = 0.0
        AddLineBP(dpP0, dpP1)

        dpP0.X = -dLength : dpP0.Y = 0.0
        dpP1.X = -dLength : dpP1.Y = 1
        AddLineBP(dpP1, dpP0)

        dpP0.X = -dLength / 2 : dpP0.Y = 0.5
        gsPieceName = "Shirring Template"
        DrawTextToAngle(dpP0, 0.0)

        ' Peplum styles move the strip down three times its length; other styles move it down 2.5
        ' times.
        Select Case udtStyleText.UStyle
            Case "Peplum" ''; Peplum
                dpP0.X = 0.0 : dpP0.Y = -(dLength * 3)
            Case Else
                dpP0.X = 0.0 : dpP0.Y = -(dLength * 2.5)
        End Select

        SeparatePieces(lyRuffle, dpP0)

    End Sub

    '; **********************************************************************************
    '; **
    '; **    HemBand
    '; **
    '; **    This subroutine draws a Hem Band.
    '; **
    '; **********************************************************************************
    Friend Sub HemBand()

        Dim UExtension As Double = 0.0
        Dim SExtension As Double = 0.0

        gActiveCAD.SetLayer(-1, lyRuffle)
        gActiveCAD.SetColor(-1, colRuffle)

        ' UExtension, as left by GetExtensions, is added beyond both ends of the band outline.
        GetExtensions(UExtension, SExtension)

        ' Closures 3 and 4 mark centre front at both ends of the unextended band, at x = 0 and x =
        ' -2 * (front + back hemline).
        If (udtStyle.UClosure = 3 Or udtStyle.UClosure = 4) Then
            dpP0.X = 0 : dpP0.Y = (udtSetting.RuffleWidth * 2)
            dpP1.X = 0 : dpP1.Y = 0
            DrawCF(dpP0, dpP1)
            dpP0.X = -0.125 : dpP0.Y = 0.125
            DrawCFText(dpP0)

            dpP0.X = -((gdFHemline + gdBHemline) * 2) : dpP0.Y = 0.0
            dpP1.X = -((gdFHemline + gdBHemline) * 2) : dpP1.Y = (udtSetting.RuffleWidth * 2)
            DrawCF(dpP0, dpP1)
            dpP0.X = -((gdFHemline + gdBHemline) * 2) : dpP0.Y = 0.125
            DrawCFText(dpP0)
        End If

        ' The band runs leftward from UExtension to -(2 * (gdFHemline + gdBHemline) + UExtension),
        ' at a height of twice the ruffle width. Example: hemlines 10 and 12 give a 44-unit core
        ' plus the extension at each end.
        dpP0.X = UExtension : dpP0.Y = 0
        dpP1.X = -(((gdFHemline + gdBHemline) * 2) + UExtension) : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        dpP0.X = -(((gdFHemline + gdBHemline) * 2) + UExtension) : dpP0.Y = 0
        dpP1.X = -(((gdFHemline + gdBHemline) * 2) + UExtension) : dpP1.Y = (udtSetting.RuffleWidth * 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(((gdFHemline + gdBHemline) * 2) + UExtension) : dpP0.Y = (udtSetting.RuffleWidth * 2)
        dpP1.X = 0 + UExtension : dpP1.Y = (udtSetting.RuffleWidth * 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = UExtension : dpP0.Y = (udtSetting.RuffleWidth * 2)
        dpP1.X = UExtension : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        '' place notches
        dpP0.X = -gdFHemline : dpP0.Y = 0.0
        ' Short notches are placed one front hemline in from each end of the core, and a
        ' full-height notch at its midpoint. With the example values they fall at -10, -34 and
        ' -22.
        dpP1.X = -gdFHemline : dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)

        dpP0.X = -(((gdFHemline + gdBHemline) * 2) - gdFHemline) : dpP0.Y = 0.0
        dpP1.X = -(((gdFHemline + gdBHemline) * 2) - gdFHemline) : dpP1.Y = 0.25
        DrawNotch(dpP0, dpP1)

        dpP0.X = -(gdFHemline + gdBHemline) : dpP0.Y = 0.0
        dpP1.X = -(gdFHemline + gdBHemline) : dpP1.Y = (udtSetting.RuffleWidth * 2)
        DrawNotch(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            AddSeams(lyRuffle, colRuffle, False)
        End If

        dpP0.X = -4 : dpP0.Y = udtSetting.RuffleWidth

        gsPieceName = "Band"
        DrawText(dpP0, lyRuffle)

        '' Separate this piece
        Select Case giGarmentType
            ' Skirts and dresses move down 8; tops move by style. Other garments fall through the
            ' empty Case Else and are not separated.
            Case gtDress, gtSkirt ''; skirt shorts
                dpP0.X = 0 : dpP0.Y = -8
                SeparatePieces(lyRuffle, dpP0)
            Case gtTop
                Select Case udtStyleText.UStyle
                    Case "Mock Wrap"
                        dpP0.X = 17 : dpP0.Y = -4
                    Case Else
                        dpP0.X = 0 : dpP0.Y = -(8 + udtSetting.FinLength)
                End Select
                SeparatePieces(lyRuffle, dpP0)
            Case Else

        End Select

    End Sub

End Module
