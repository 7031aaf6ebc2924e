' Draws pocket flap pattern pieces of several shapes on the active CAD object; each shape has a
' routine that takes a flap number, and GetDefaultFlapSizes supplies default dimensions. Each
' shape routine runs the same steps. GetFlapLayer maps the flap number to a layer and color, which
' are made current. Height and width are read from udtSetting. The outline and any fold or corner
' markings are drawn through module-level scratch points. Seams are added when udtSetting.SeamAll
' is positive, and gsPieceName is set before the label goes near the top-left. Most shapes put the
' top edge at y = flap height and the base at y = 0, and some reach below zero or above the
' height.
Option Strict Off
Option Explicit On
Module modPocketFlaps
	''' <summary>
	''' FlapLayer and FlapColor are filled by GetFlapLayer and then passed to SetLayer, SetColor,
	''' AddSeams and DrawText in every shape routine, so they must be set before any drawing in the
	''' same call.
	''' </summary>
	Private FlapLayer As Integer = 0
    Private FlapLayer2 As Integer = 0
    Private FlapColor As System.Drawing.Color
    Private FlapColor2 As System.Drawing.Color
    ''' <summary>
    ''' Loaded from udtSetting.UFLapHeight and UFlapWidth at the start of each shape routine, so
    ''' every coordinate below uses the settings as they stand at call time.
    ''' </summary>
    Private dFlapHeight As Double
    Private dFlapWidth As Double
    ''' <summary>
    ''' Scratch endpoints shared by all routines; each drawing step below assigns both coordinates
    ''' of the points it passes, so nothing left over from an earlier call affects the result.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
	''' <summary>
	''' Returns height 2 and width 4 through the ByRef arguments for any pocket name; the "Angled"
	''' branch and the Else branch assign the same values.
	''' </summary>
	Friend Sub GetDefaultFlapSizes(ByVal sPocket As String, ByRef dPktHeight As Double, ByRef dPktWidth As Double)
		Select Case sPocket
			Case "Angled"
				dPktHeight = 2
				dPktWidth = 4
			Case Else
				dPktHeight = 2
				dPktWidth = 4
		End Select

	End Sub
	''' <summary>
	''' Maps flap numbers 5 through 8 to their layer and color constants. Any other number matches
	''' no case and leaves FlapLayer and FlapColor as the previous call set them, or at 0 and the
	''' default Color value if none has run.
	''' </summary>
	Private Sub GetFlapLayer(ByVal iFlap As Integer)
        
        Select Case iFlap
            Case 5
                FlapLayer = lyFlap5
                FlapColor = colFlap5
                FlapLayer2 = lyFlap5
                FlapColor2 = colFlap5
            Case 6
                FlapLayer = lyFlap6
                FlapColor = colFlap6
                FlapLayer2 = lyFlap6
                FlapColor2 = colFlap6
            Case 7
                FlapLayer = lyFlap7
                FlapColor = colFlap7
                FlapLayer2 = lyFlap7
                FlapColor2 = colFlap7
            Case 8
                FlapLayer = lyFlap8
                FlapColor = colFlap8
                FlapLayer2 = lyFlap8
                FlapColor2 = colFlap8
        End Select


    End Sub
	Friend Sub RectangleFlap(ByVal iFlap As Integer)
		
        ' The flap's layer and color are set on the active CAD object before any geometry is added
        ' below.
        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

		' With height 2 and width 4 the four lines trace the rectangle (0,2)-(0,0), (4,2)-(0,2),
		' (4,0)-(4,2) and (0,0)-(4,0). The settings are not checked: a zero width collapses the
		' outline onto the y axis while the corner marks still reach 0.75 along the base.
		dFlapHeight = udtSetting.UFLapHeight
		dFlapWidth = udtSetting.UFlapWidth
		dpP0.X = 0
		dpP0.Y = dFlapHeight
		dpP1.X = 0
		dpP1.Y = 0
		Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = 0
		dpP1.Y = dFlapHeight
		Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' Bottom-left corner marking: an arc from 0.75 up the left side, through (0,0.625), to
        ' 0.75 along the base.
        dpP0.X = 0
		dpP0.Y = 0.75
		dpP1.X = 0
		dpP1.Y = 0.625
        dpP2.X = (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP0, dpP1, dpP2)


        ' The right corner mirrors the left at x = width, with the arguments reversed so the point
        ' on the base comes first; with width 4 that base point is (3.25,0).
        dpP0.X = dFlapWidth
        dpP0.Y = 0.75
        dpP1.X = dFlapWidth
        dpP1.Y = 0.625
        dpP2.X = dFlapWidth - (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP2, dpP1, dpP0)

        ' Straight markings join the same two endpoints as each corner arc, (0,0.75) to (0.75,0)
        ' on the left.
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP2.X = (0.75)
        dpP2.Y = (0)
        Call DrawMarkings(dpP0, dpP2)

        ' Reads udtSetting.UFlapWidth directly; it equals dFlapWidth, which was loaded from it
        ' above.
        dpP0.X = udtSetting.UFlapWidth
        dpP0.Y = 0.75
        dpP2.X = udtSetting.UFlapWidth - (0.75)
        dpP2.Y = (0)
        Call DrawMarkings(dpP0, dpP2)

        ' Seams are added only when SeamAll is positive; zero or a negative value skips them.
        ' Every routine here calls AddSeams with the flap's layer, its color and False.
        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)
        ' The label anchor sits 0.5 in from the left edge and 0.5 below the top. gsPieceName is a
        ' shared global that every routine overwrites just before DrawText.
        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Rectangle Flap"
        DrawText(dpP0, FlapLayer)

    End Sub
	Friend Sub TabFlap(ByVal iFlap As Integer)
		
        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

		dFlapHeight = udtSetting.UFLapHeight
		dFlapWidth = udtSetting.UFlapWidth
		' With height 2 and width 4 the top edge runs (0,2)-(4,2) and the sides slant out to
		' (-1,0) and (5,0), so the base extends one unit past the top on each side.
		dpP0.X = dFlapWidth
		dpP0.Y = dFlapHeight
		dpP1.X = 0
		dpP1.Y = dFlapHeight
		Call AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth + 1
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' The base is split at a quarter and three quarters of the width, (1,0) and (3,0) for
        ' width 4, leaving a gap where the tab hangs.
        dpP0.X = -1
        dpP0.Y = 0
        dpP1.X = dFlapWidth * 0.25
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth * 0.75
        dpP0.Y = 0
        dpP1.X = dFlapWidth + 1
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' The tab is a V from both ends of the gap down to (width/2, -1), one unit below the base,
        ' e.g. (2,-1) for width 4.
        dpP0.X = dFlapWidth / 2
        dpP0.Y = -1
        dpP1.X = dFlapWidth * 0.25
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth / 2
        dpP0.Y = -1
        dpP1.X = dFlapWidth * 0.75
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)
		
		dpP0.X = 0.5
		dpP0.Y = dFlapHeight - 0.5
		gsPieceName = "Tab Flap"
		DrawText(dpP0, FlapLayer)

    End Sub
	Friend Sub TriangleFlap(ByVal iFlap As Integer)		
        
        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

		dFlapHeight = udtSetting.UFLapHeight
		dFlapWidth = udtSetting.UFlapWidth
		' The top edge plus two sides meeting at the apex (width/2, 0) form the triangle; with
		' width 4 and height 2 the apex is (2,0), and no separate bottom edge is drawn.
		dpP0.X = 0
		dpP0.Y = dFlapHeight
		dpP1.X = dFlapWidth
		dpP1.Y = dFlapHeight
		Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth / 2
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth / 2
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)
		
		dpP0.X = 0.5
		dpP0.Y = dFlapHeight - 0.5
		gsPieceName = "Triangle Flap"
		DrawText(dpP0, FlapLayer)
	End Sub
	Friend Sub ChevronFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

		dFlapHeight = udtSetting.UFLapHeight
		dFlapWidth = udtSetting.UFlapWidth
		' Three sides of a rectangle with no straight bottom; instead both bottom corners run to
		' the point (width/2, -1), which is (2,-1) for width 4.
		dpP0.X = 0
		dpP0.Y = dFlapHeight
		dpP1.X = 0
		dpP1.Y = 0
		Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth / 2
        dpP1.Y = -1
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth / 2
        dpP0.Y = -1
        dpP1.X = dFlapWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)
		dpP0.X = 0.5
		dpP0.Y = dFlapHeight - 0.5
		gsPieceName = "Chevron Flap"
		DrawText(dpP0, FlapLayer)

	End Sub
	Friend Sub PleatedFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

		dFlapHeight = udtSetting.UFLapHeight
		dFlapWidth = udtSetting.UFlapWidth
		' The piece is 1.5 wider than the setting width: the top and bottom edges run from 0 to
		' width + 1.5.
		dpP0.X = 0
		dpP0.Y = dFlapHeight
		dpP1.X = 0
		dpP1.Y = 0
		Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth + 1.5
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)

        Dim X As Integer: Dim W As Double
        ' Splits the widened piece into four equal parts and marks the three inner division lines,
        ' each with markings 0.25 to either side. With width 4 the total is 5.5, Width is 1.375,
        ' and the lines fall at 1.375, 2.75 and 4.125.
        Dim Width As Double = (dFlapWidth + 1.5) / 4
        W = Width
        ' X only counts the three passes; W carries the running position and moves on by Width at
        ' the end of each pass.
        For X = 1 To 3
            dpP0.X = W
            dpP0.Y = dFlapHeight
            dpP1.X = W
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)
            dpP0.X = W - 0.25
            dpP0.Y = dFlapHeight
            dpP1.X = W - 0.25
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)
            dpP0.X = W + 0.25
            dpP0.Y = dFlapHeight
            dpP1.X = W + 0.25
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)
            W += Width
        Next
        dpP0.X = dFlapWidth + 1.5
        dpP0.Y = 0
        dpP1.X = dFlapWidth + 1.5
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth + 1.5
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Pleated Flap"
        DrawText(dpP0, FlapLayer)
    End Sub
    Friend Sub TuckedFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' Same widened outline as PleatedFlap, spanning 0 to width + 1.5.
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth + 1.5
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)

        Dim X As Integer: Dim W As Double
        ' Seven equal parts give six inner lines, each drawn with DrawPleatCenter and flanked by
        ' markings 0.125 either side. Width 4 gives 5.5/7, about 0.786, so the centers run from
        ' about 0.786 to about 4.714.
        Dim Width As Double = (dFlapWidth + 1.5) / 7
        W = Width
        For X = 1 To 6
            dpP0.X = W
            dpP0.Y = dFlapHeight
            dpP1.X = W
            dpP1.Y = 0
            Call DrawPleatCenter(dpP0, dpP1)
            dpP0.X = W - 0.125
            dpP0.Y = dFlapHeight
            dpP1.X = W - 0.125
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)
            dpP0.X = W + 0.125
            dpP0.Y = dFlapHeight
            dpP1.X = W + 0.125
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)
            W += Width
        Next
        dpP0.X = dFlapWidth + 1.5
        dpP0.Y = 0
        dpP1.X = dFlapWidth + 1.5
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth + 1.5
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Tucked Flap"
        DrawText(dpP0, FlapLayer)
    End Sub
    Friend Sub RoundFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        
        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' One arc through the two top corners and the bottom midpoint forms the curved edge, and a
        ' straight line closes the top. With width 4 and height 2 the arc passes (0,2), (2,0) and
        ' (4,2).
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth / 2
        dpP1.Y = 0
        dpP2.X = dFlapWidth
        dpP2.Y = dFlapHeight
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        ' This label sits 0.25 below the top instead of the 0.5 used by the other shapes.
        dpP0.X = 0.5
        dpP0.Y = dFlapHeight - 0.25
        gsPieceName = "Round Flap"
        DrawText(dpP0, FlapLayer)

    End Sub
    Friend Sub BellowsFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' The rectangle is width + 2 wide; with width 4 the outline spans x = 0 to 6.
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth + (2)
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth + (2)
        dpP0.Y = 0
        dpP1.X = dFlapWidth + (2)
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth + (2)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' Fold markings sit one unit on either side of the center (width + 2)/2, with
        ' DrawPleatCenter on the center itself. For width 4 the markings are at 4 and 2 and the
        ' center is at 3, so the extra 2 equals the gap between the two markings.
        dpP0.X = ((dFlapWidth + 2) / 2) + 1
        dpP0.Y = 0
        dpP1.X = ((dFlapWidth + 2) / 2) + 1
        dpP1.Y = dFlapHeight
        Call DrawMarkings(dpP0, dpP1)
        dpP0.X = ((dFlapWidth + 2) / 2) - 1
        dpP0.Y = 0
        dpP1.X = ((dFlapWidth + 2) / 2) - 1
        dpP1.Y = dFlapHeight
        Call DrawMarkings(dpP0, dpP1)
        dpP0.X = ((dFlapWidth + 2) / 2)
        dpP0.Y = 0
        dpP1.X = ((dFlapWidth + 2) / 2)
        dpP1.Y = dFlapHeight
        Call DrawPleatCenter(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Bellows Flap"
        DrawText(dpP0, FlapLayer)

    End Sub
    Friend Sub SlantFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' The left side rises to 0.67 of the height and the right side to height + 1, with the top
        ' joining them. With height 2 and width 4 the top runs from (0,1.34) to (4,3).
        dpP0.X = 0
        dpP0.Y = dFlapHeight * 0.67
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight + (1)
        dpP1.X = 0
        dpP1.Y = dFlapHeight * 0.67
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight + (1)
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' Same bottom-corner arcs as RectangleFlap, left then mirrored on the right.
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP0, dpP1, dpP2)

        dpP0.X = dFlapWidth
        dpP0.Y = 0.75
        dpP1.X = dFlapWidth
        dpP1.Y = 0.625
        dpP2.X = dFlapWidth - (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP2, dpP1, dpP0)



        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Slant Flap"
        DrawText(dpP0, FlapLayer)

    End Sub
    Friend Sub ScallopedFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' The top edge is three arcs that meet at 0.33 and 0.67 of the width; each arc's second
        ' point lies 0.125 straight above its start. With width 4 the joins are at x = 1.32 and
        ' 2.68.
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight + (0.125)
        dpP2.X = dFlapWidth * 0.33
        dpP2.Y = dFlapHeight
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = dFlapWidth * 0.33
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth * 0.33
        dpP1.Y = dFlapHeight + (0.125)
        dpP2.X = dFlapWidth * 0.67
        dpP2.Y = dFlapHeight
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = dFlapWidth * 0.67
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth * 0.67
        dpP1.Y = dFlapHeight + (0.125)
        dpP2.X = dFlapWidth
        dpP2.Y = dFlapHeight
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = dFlapWidth
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' A straight marking along y = height joins the two top corners beneath the scallops.
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call DrawMarkings(dpP0, dpP1)

        ' Same bottom-corner arcs as RectangleFlap.
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP0, dpP1, dpP2)

        dpP0.X = dFlapWidth
        dpP0.Y = 0.75
        dpP1.X = dFlapWidth
        dpP1.Y = 0.625
        dpP2.X = dFlapWidth - (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP2, dpP1, dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Scalloped Flap"
        DrawText(dpP0, FlapLayer)

    End Sub
    Friend Sub PointedFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' The top edge is three points rising 1 above the height. Peaks sit at 0.165, 0.5 and
        ' 0.835 of the width (the last is 0.67 + 0.33/2), and valleys at 0.33 and 0.67. With width
        ' 4 and height 2 the peaks are (0.66,3), (2,3) and (3.34,3).
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth * 0.33 / 2
        dpP1.Y = dFlapHeight + (1)
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth * 0.33 / 2
        dpP0.Y = dFlapHeight + (1)
        dpP1.X = dFlapWidth * 0.33
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth * 0.33
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth * 0.5
        dpP1.Y = dFlapHeight + (1)
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth * 0.5
        dpP0.Y = dFlapHeight + (1)
        dpP1.X = dFlapWidth * 0.67
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth * 0.67
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth * 0.67 + dFlapWidth * 0.33 / 2
        dpP1.Y = dFlapHeight + (1)
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth * 0.67 + dFlapWidth * 0.33 / 2
        dpP0.Y = dFlapHeight + (1)
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dFlapWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        ' As with the scallops, the straight line across the base of the points is drawn as a
        ' marking.
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call DrawMarkings(dpP0, dpP1)

        ' Same bottom-corner arcs as RectangleFlap.
        dpP0.X = 0
        dpP0.Y = 0.75
        dpP1.X = 0
        dpP1.Y = 0.625
        dpP2.X = (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP0, dpP1, dpP2)

        dpP0.X = dFlapWidth
        dpP0.Y = 0.75
        dpP1.X = dFlapWidth
        dpP1.Y = 0.625
        dpP2.X = dFlapWidth - (0.75)
        dpP2.Y = (0)
        Call DrawArcMarkings(dpP2, dpP1, dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Pointed Flap"
        DrawText(dpP0, FlapLayer)
    End Sub
    Friend Sub TulipFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' The outline is four arcs with no straight edges. Each outer arc runs from a top corner,
        ' through a point 1 below it on the side, to the bottom midpoint (width/2, 0). Each inner
        ' arc runs from a top corner, through a point 0.25 in along the top, to (width/2, height -
        ' 1). With width 4 and height 2 the outer arcs meet at (2,0) and the inner arcs at (2,1).
        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight - (1)
        dpP2.X = dFlapWidth / 2
        dpP2.Y = 0
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0
        dpP0.Y = dFlapHeight
        dpP1.X = 0.25
        dpP1.Y = dFlapHeight
        dpP2.X = dFlapWidth / 2
        dpP2.Y = dFlapHeight - (1)
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth - (0.25)
        dpP1.Y = dFlapHeight
        dpP2.X = dFlapWidth / 2
        dpP2.Y = dFlapHeight - (1)
        Call AddArcBP(dpP0, dpP1, dpP2)

        ' Right outer arc, mirroring the first one at x = width.
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth
        dpP1.Y = dFlapHeight - (1)
        dpP2.X = dFlapWidth / 2
        dpP2.Y = 0
        Call AddArcBP(dpP0, dpP1, dpP2)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = 0.5
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Tulip Flap"
        DrawText(dpP0, FlapLayer)
    End Sub
    Friend Sub DiamondFlap(ByVal iFlap As Integer)

        GetFlapLayer(iFlap)
        gActiveCAD.SetLayer(-1, FlapLayer)
        gActiveCAD.SetColor(-1, FlapColor)

        dFlapHeight = udtSetting.UFLapHeight
        dFlapWidth = udtSetting.UFlapWidth
        ' The top edge plus sides flaring one unit outward down to 0.67 of the height, then two
        ' lines converge on (width/2, -1). With width 4 and height 2 the outline visits (0,2),
        ' (-1,1.34), (2,-1), (5,1.34) and (4,2).
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = dFlapHeight * 0.67
        dpP1.X = 0
        dpP1.Y = dFlapHeight
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth
        dpP0.Y = dFlapHeight
        dpP1.X = dFlapWidth + 1
        dpP1.Y = dFlapHeight * 0.67
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -1
        dpP0.Y = dFlapHeight * 0.67
        dpP1.X = dFlapWidth / 2
        dpP1.Y = -1
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dFlapWidth / 2
        dpP0.Y = -1
        dpP1.X = dFlapWidth + 1
        dpP1.Y = dFlapHeight * 0.67
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(FlapLayer, FlapColor, False)

        dpP0.X = (0.5)
        dpP0.Y = dFlapHeight - (0.5)
        gsPieceName = "Diamond Flap"
        DrawText(dpP0, FlapLayer)

    End Sub
End Module
