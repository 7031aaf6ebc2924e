' Drafts the flat pattern pieces for six purse, clutch and reticule styles into the active CAD
' drawing. Sizes come from the Width, Height, Depth and Circum fields of udtAccess, and the seam
' allowance comes from udtSetting.SeamAll. Every Sub works the same way: it sets a layer and
' colour through gActiveCAD, then builds each outline from straight lines and three-point arcs and
' adds notches, circles, grainlines and labels. It then adds seam allowances per layer when
' SeamAll is positive, and all but ClamShellPurse finish by offsetting layers with SeparatePieces,
' because every piece is drafted around the same origin. All the Subs share the module-level
' points and LegLength as scratch values and reuse them constantly, so a point has to be read
' before the next step that assigns it.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modVintagePurses
	
	''' <summary>
	''' Short-lived point for markings: it takes a located point or midpoint and is passed to a
	''' marking call straight away, so no later step depends on its value.
	''' </summary>
	Dim P10 As modStructures.Point2d
	
    ''' <summary>
    ''' In VB.NET every name in this list gets the Point2d type. dpP0 to dpP2 carry the end and
    ''' middle points handed to AddLineBP and AddArcBP. P0 to P7 hold points that must survive a few
    ''' steps, such as dart ends and facing corners. All the Subs share them, so each Sub assigns a
    ''' point before it reads it.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, P0, P1, P2, P3, P4, P5, P6, P7 As modStructures.Point2d
    ''' <summary>
    ''' Receives the Boolean result of gActiveCAD.Last whenever the handle of the entity just drawn
    ''' is fetched into glEHandle0 to attach extended data.
    ''' </summary>
    Dim bReturnVal As Boolean = False
	''' <summary>
	''' Used by ScallopedClutch: two fifths of the distance from the flap's top fold point to the
	''' extended side corner. The flap scallops are sized from it, and the tab reuses the value the
	''' flap facing leaves behind, so the facing must run before the tab.
	''' </summary>
	Dim LegLength As Double
	
    ''' <summary>
    ''' Drafts three stacked scalloped front sections, a lining, a facing for the lower section, a
    ''' fixed-size coin purse and a strap, then adds seams and spreads the layers apart.
    ''' </summary>
    Sub TieredScallopsPurse()

        '*************   FRONT OF LOWER SECTION   *************
        gActiveCAD.SetLayer(-1, lyUFront)
        ' The layer chosen here groups every entity that follows into one piece. AddSeams and
        ' SeparatePieces are later given layers, so a piece drawn on the wrong layer would get the
        ' wrong seams and offset.
        gActiveCAD.SetColor(-1, colUFront)
        '*************   FRONT LEFT SIDE ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Square mark H/3 along the left side from the (0,0) corner. The facing's P0 is located
        ' with the same corner, direction and distance, so the marks line up.
        Locate(dpP1, dpP0, udtAccess.Height / 3, P10)
        SmallRectangleMarking(P10)
        '*************   FRONT BOTTOM   ***********************
        dpP0.X = udtAccess.Width - 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)
        '**************   FRONT RIGHT SIDE   ********************
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' Same H/3 square mark, measured from the (W,0) corner, matching the facing's P1.
        Locate(dpP0, dpP1, udtAccess.Height / 3, P10)
        SmallRectangleMarking(P10)
        '*************   FRONT TOP CURVE  ***********************     
        dpP0.X = 0
        dpP0.Y = 0
        ' The y=0 edge is split into three scallops, each W/3 wide, whose middle point sits 1 unit
        ' below the edge. With W=12 the arcs run 0–4 via (2,-1) and 12–8 via (10,-1); the right
        ' arc is drawn from the outer corner inward.
        dpP1.X = (udtAccess.Width / 3) / 2
        dpP1.Y = -1
        dpP2.X = udtAccess.Width / 3
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - ((udtAccess.Width / 3) / 2)
        dpP1.Y = -1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   2 tieres  ***********************     
        dpP0.X = (udtAccess.Width / 3)
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = -1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   GRAINLINE  ***********************     
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Lower Section"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)

        '************* FRONT OF SECOND SECTION **************
        gActiveCAD.SetLayer(-1, lyUSFront)
        ' The middle section keeps the same y=H edge, but its scalloped edge is moved to y=H/3 and
        ' its sides run from the y=H corners to (0,H/3) and (W,H/3). With W=12 and H=9 the
        ' scallops lie on y=3 and dip to y=2.
        gActiveCAD.SetColor(-1, colUSFront)
        '*************   FRONT TOP LEFT  ONE ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = udtAccess.Height / 3
        AddLineBP(dpP0, dpP1)
        '*************   FRONT BOTTOM   ***********************
        dpP0.X = udtAccess.Width - 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)
        '*************   FRONT TOP RIGHT  ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        '*************  TOP CURVE  ***********************     
        dpP0.X = 0
        dpP0.Y = udtAccess.Height / 3
        dpP1.X = (udtAccess.Width / 3) / 2
        ' Each scallop middle point is 1 below the shifted edge, matching the depth of the lower
        ' section's scallops.
        dpP1.Y = (udtAccess.Height / 3) - 1
        dpP2.X = udtAccess.Width / 3
        dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width - ((udtAccess.Width / 3) / 2)
        dpP1.Y = (udtAccess.Height / 3) - 1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   2 tieres  *********************** 
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = (udtAccess.Height / 3) - 1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   GRAINLINE  ***********************     
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = (udtAccess.Height / 3) + 1
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Middle Section"
        DrawAccessoryText(dpP0, lyUSFront)

        '************* FRONT OF THIRD SECTION **************
        gActiveCAD.SetLayer(-1, lyUCFront)
        ' The upper section's scalloped edge sits at 0.67H, and its sides end 0.5 in from the
        ' outer edges. The first and last scallops therefore start at x=0.5 and x=W-0.5 and are
        ' slightly narrower than W/3.
        gActiveCAD.SetColor(-1, colUCFront)
        '*************   FRONT TOP LEFT  ONE ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0.5
        dpP1.Y = udtAccess.Height * 0.67
        AddLineBP(dpP0, dpP1)
        '*************   FRONT BOTTOM   ***********************
        dpP0.X = udtAccess.Width - 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)
        '*************   FRONT TOP RIGHT  ***********************
        dpP0.X = udtAccess.Width - 0.5
        dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        '*************  TOP CURVE  ***********************     
        dpP0.X = 0.5
        dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = (udtAccess.Width / 3) / 2
        ' With H=9 the edge lies at y=6.03, and each scallop middle point is at 5.03.
        dpP1.Y = (udtAccess.Height * 0.67) - 1
        dpP2.X = udtAccess.Width / 3
        dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtAccess.Width - 0.5
        dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width - ((udtAccess.Width / 3) / 2)
        dpP1.Y = (udtAccess.Height * 0.67) - 1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   3 tieres  *********************** 
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = (udtAccess.Height * 0.67) - 1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   GRAINLINE  ***********************     
        dpP0.X = udtAccess.Width / 3
        ' This section is only about a third of H tall, so the grainline insets are cut to 0.25.
        ' With H=9 it runs from y=8.75 to y=6.28.
        dpP0.Y = udtAccess.Height - 0.25
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = (udtAccess.Height * 0.67) + 0.25
        DrawGrainline(dpP0, dpP1)
        '*************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        ' H/2 would lie beyond this section's 0.67H edge, so the label is placed 2 in from that
        ' edge.
        dpP0.Y = (udtAccess.Height * 0.67) + 2
        gsPieceName = "Tiered Scallops Bag - Upper Section"
        DrawAccessoryText(dpP0, lyUCFront)

        '****************** BOTTOM 4 LINING **********************
        gActiveCAD.SetLayer(-1, lyUBack)
        ' The lining repeats the lower section's trapezoid and y=H corner circles, but closes it
        ' with a straight line across y=0 instead of scallops.
        gActiveCAD.SetColor(-1, colUBack)
        '*************   FRONT BOTTOM   ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width - 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)
        '**************   FRONT RIGHT SIDE   ********************
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        '**************   Fold   ********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        ' Straight edge across the full width W, in place of the three scallops.
        AddLineBP(dpP0, dpP1)
        '************************
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)
        '*************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Lining"
        DrawAccessoryText(dpP0, lyUBack)
        '************************************************
        gActiveCAD.SetLayer(-1, lyUSBack)
        ' The facing is the band between the scalloped y=0 edge and a straight line joining P0 and
        ' P1. Those points lie on the slanted sides H/3 from the (0,0) and (W,0) corners, the same
        ' spots as the square marks on the lower front.
        gActiveCAD.SetColor(-1, colUSBack)
        '*************   FILL IN DART  ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        Locate(dpP0, dpP1, udtAccess.Height / 3, P0)
        AddLineBP(dpP0, P0)
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        Locate(dpP0, dpP1, udtAccess.Height / 3, P1)
        AddLineBP(dpP0, P1)
        ' Straight inner edge of the facing, joining the two located side points.
        AddLineBP(P0, P1)
        SmallRectangleMarking(P0)
        SmallRectangleMarking(P1)
        '*************   FRONT Bottom CURVE  ***********************     
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 3) / 2
        dpP1.Y = -1
        dpP2.X = udtAccess.Width / 3
        dpP2.Y = 0
        ' These scallops repeat the lower front's exact coordinates, so the facing matches that
        ' edge.
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - ((udtAccess.Width / 3) / 2)
        dpP1.Y = -1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   2 tieres  ***********************     
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = -1
        dpP2.X = udtAccess.Width - (udtAccess.Width / 3)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   GRAINLINE  ***********************     
        dpP0.X = udtAccess.Width / 3
        ' Grainline from 0.25 inside the H/3 line to 0.25 inside the y=0 edge.
        dpP0.Y = (udtAccess.Height / 3) - 0.25
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = 0.25
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        ' The label sits 2 below P0, inside the band. For H=9, P0.Y is a little under 3, so the
        ' label lands near y=1.
        dpP0.Y = P0.Y - 2
        gsPieceName = "Tiered Scallops Bag - Lower Section Facing"
        DrawAccessoryText(dpP0, lyUSBack)
        '************ COIN PURSE PANEL BACK ************
        gActiveCAD.SetLayer(-1, lyUCBack)
        ' The coin purse has a fixed 7 by 4 outline that does not depend on udtAccess.
        gActiveCAD.SetColor(-1, colUCBack)
        '************* Side 1  ************
        dpP0.X = 0
        dpP0.Y = 4
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '************* Side 2  ***********************     
        dpP0.X = 0
        dpP0.Y = 4
        dpP1.X = 3.5
        dpP1.Y = 3.75
        dpP2.X = 7
        dpP2.Y = 4
        ' The top arc dips to y=3.75 and the bottom arc rises to y=0.25, so both curve 0.25 toward
        ' the centre line y=2. The right side bulges out to x=8, and the left side stays straight.
        AddArcBP(dpP0, dpP1, dpP2)
        ' The midpoints of the top and bottom arcs go into P0 and P1, which DrawMarkings receives
        ' after the fourth side is drawn.
        LocateMidArc(dpP0, dpP1, dpP2, P0)
        '************* Side 3  ***********************     
        dpP0.X = 7
        dpP0.Y = 4
        dpP1.X = 8
        dpP1.Y = 2
        dpP2.X = 7
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '************* Side 4  ***********************     
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 3.5
        dpP1.Y = 0.25
        dpP2.X = 7
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P1)
        '**************   Marks  ********************
        DrawMarkings(P0, P1)
        '*************   GRAINLINE  ***********************     
        dpP0.X = 1
        dpP0.Y = 2
        dpP1.X = 7
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)
        '**************   Text  ********************
        dpP0.X = 4
        dpP0.Y = 2
        gsPieceName = "Coin Purse"
        DrawAccessoryText(dpP0, lyUCBack)

        ' Seams are added for the six drafted layers only when SeamAll is positive. The strap is
        ' made afterwards and is not passed to AddSeams here.
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUFront, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUSFront, colUSFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUCFront, colUCFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUBack, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUSBack, colUSBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUCBack, colUCBack, True)

        ' Length, width and name reach GeneralFacing only through these globals, so they are set
        ' just before the call, which gives the strap a size of 20 by 2.
        gdFacingLength = 20
        gdFacingWidth = 2
        gsPieceName = "Strap"
        GeneralFacing(True, False)

        ' The offsets spread the layers out. With W=12 and H=9, lyUCFront moves to y=21 and
        ' lyUSFront to y=12, while lyUBack, lyUSBack and lyUCBack move 15 to the right at y
        ' offsets 0, 13.5 and 21. The strap layer moves 5 left, and lyUFront stays at the origin.
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(lyFacingFront, dpP0)
        dpP0.X = udtAccess.Width + 3
        dpP0.Y = (udtAccess.Height * 1.5)
        SeparatePieces(lyUSBack, dpP0)
        dpP0.X = udtAccess.Width + 3
        dpP0.Y = 0
        SeparatePieces(lyUBack, dpP0)
        dpP0.X = 0
        dpP0.Y = (udtAccess.Height * 2) + 3
        SeparatePieces(lyUCFront, dpP0)
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(lyUSFront, dpP0)
        dpP0.X = udtAccess.Width + 3
        dpP0.Y = (udtAccess.Height * 2) + 3
        SeparatePieces(lyUCBack, dpP0)

    End Sub
	
	''' <summary>
	''' Drafts half pieces against a centre fold at x=0: the front, a back that carries the flap, a
	''' flap facing, a tab sized from the flap scallops, and a lens-shaped base.
	''' </summary>
	Sub ScallopedClutch()
        '************* FRONT OF ONE USF CUr + 1/3 USF Body 10  **************
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        '*************   Center Fold ***********************
        dpP0.X = 0
        ' The fold line runs SeamAll past both ends of the piece, so it spans the allowance that
        ' AddSeams adds.
        dpP0.Y = udtAccess.Height + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -udtSetting.SeamAll
        DrawCF(dpP0, dpP1)

		' Filled circle H/3 along the fold from its upper end. With H=9 and SeamAll=0.5 it sits at
		' (0,6.5).
		Locate(dpP0, dpP1, udtAccess.Height / 3, P10)
        FilledCircleMarking(P10)
        dpP0.X = 0.25
        dpP0.Y = udtAccess.Height / 2
        DrawFoldlineText(dpP0)
        '*************   top rt ***********************
        dpP0.X = (udtAccess.Width / 2) + 1
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        '*************   right side  ***********************
        dpP0.X = (udtAccess.Width / 2) + 1
        dpP0.Y = udtAccess.Height
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallRectangleMarking(dpP1)
        '*************   bottom  ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Scalloped Clutch - Front"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)
        '************* BACK OF TWO, TREIR **************
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        '*************   left  ***********************
        dpP0.X = 0
        ' The back's fold runs higher, to H+H/3+SeamAll, because the back continues into the flap,
        ' whose top edge lies H/3 above y=H.
        dpP0.Y = udtAccess.Height + (udtAccess.Height / 3) + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -udtSetting.SeamAll
        DrawCF(dpP0, dpP1)

		dpP0.X = 0.25
        dpP0.Y = udtAccess.Height / 2
        DrawFoldlineText(dpP0)
        '*************   top rt ***********************
        dpP0.X = (udtAccess.Width / 2) + 1
        dpP0.Y = udtAccess.Height
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = 0
        ' A negative distance puts P0 beyond dpP0, on the side line extended by H/3. The line
        ' drawn next runs the whole side from the lower corner up to that point.
        Locate(dpP0, dpP1, -(udtAccess.Height / 3), P0)
        AddLineBP(dpP1, P0)
        ' Circle at distance H along the side from the lower corner. The side is sqrt(1+H²) long,
        ' so the circle sits just short of (W/2+1,H), where the front's top edge ends.
        Locate(dpP1, dpP0, udtAccess.Height, P10)
        SmallCircleMarking(P10)
        SmallRectangleMarking(dpP1)
        '*************   the dart  ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + (udtAccess.Height / 3)
        ' Worked example with W=10 and H=9: P0 is about (6.33,11.98) and the fold top is (0,12),
        ' so the distance is about 6.33 and LegLength is about 2.53. P1 falls about 1.27 in from
        ' the fold, and P2 falls 2.53 back from P0, at about x=3.80. That leaves a straight stub
        ' of 0.2 of the length, then two scallops of 0.4 each, so each scallop spans exactly
        ' LegLength.
        LegLength = LINELENGTH(dpP0, P0)
        LegLength = LegLength * 2 / 5
        Locate(dpP0, P0, LegLength / 2, P1)
        Locate(P0, dpP0, LegLength, P2)
        'dart ARC
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + (udtAccess.Height / 3)
        AddLineBP(dpP0, P1)

        ' The middle point's X is 1.5 times the arc's start X, which lands between the ends; its Y
        ' is 0.75 above the flap edge. In the example, P1.X≈1.27 gives a middle point of
        ' (1.9,12.75), and P2.X≈3.80 gives (5.7,12.75).
        dpP1.X = P1.X + (P1.X / 2)
        dpP1.Y = P1.Y + 1
        dpP1.Y = udtAccess.Height + (udtAccess.Height / 3) + 0.75
        AddArcBP(P1, dpP1, P2)
        dpP1.X = P2.X + (P2.X / 2)
        dpP1.Y = P2.Y + 1
        dpP1.Y = udtAccess.Height + (udtAccess.Height / 3) + 0.75
        AddArcBP(P2, dpP1, P0)
        '*************   bottom  CF ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Scalloped Clutch - Back and Flap"
        DrawAccessoryText(dpP0, lyUBack)


        '************* UPPER SIDE FLAP  **************
        gActiveCAD.SetLayer(-1, lyUSBack)
        ' The flap facing repeats the flap outline: the same extended side, dart point and
        ' scallops. It is closed by a straight line at y=H, so it covers only the part above the
        ' front.
        gActiveCAD.SetColor(-1, colUSBack)
        '*************   left CF  ***********************
        dpP0.X = 0
        dpP0.Y = (udtAccess.Height + (udtAccess.Height / 3)) + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = udtAccess.Height - udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
		' The fold-label point is moved 1 along the fold from its upper end; dpP0 is both the
		' input and the output.
		Locate(dpP0, dpP1, 1, dpP0)
        DrawFoldlineText(dpP0)

        dpP0.X = (udtAccess.Width / 2) + 1
        dpP0.Y = udtAccess.Height
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = 0
        ' P0 is recomputed from the same corners and the same negative distance as on the back, so
        ' the facing's scalloped edge matches the flap exactly.
        Locate(dpP0, dpP1, -(udtAccess.Height / 3), P0)

        dpP1.X = (udtAccess.Width / 2) + 1
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP1, P0)
        SmallCircleMarking(dpP1)
        '*************   the dart  ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + (udtAccess.Height / 3)
        ' These points give the same LegLength as on the back. The tab below reads this value.
        LegLength = LINELENGTH(dpP0, P0)
        LegLength = LegLength * 2 / 5
        Locate(dpP0, P0, LegLength / 2, P1)
        Locate(P0, dpP0, LegLength, P2)
        'dart ARC
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + (udtAccess.Height / 3)
        AddLineBP(dpP0, P1)

        dpP1.X = P1.X + (P1.X / 2)
        dpP1.Y = P1.Y + 1
        dpP1.Y = udtAccess.Height + (udtAccess.Height / 3) + 0.75
        AddArcBP(P1, dpP1, P2)
        dpP1.X = P2.X + (P2.X / 2)
        dpP1.Y = P2.Y + 1
        dpP1.Y = udtAccess.Height + (udtAccess.Height / 3) + 0.75
        AddArcBP(P2, dpP1, P0)
        '*************   bottom  ***********************
        dpP0.X = (udtAccess.Width / 2) + 1
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 4
        dpP0.Y = (udtAccess.Height) + 2
        gsPieceName = "Scalloped Clutch - Flap Facing"
        DrawAccessoryText(dpP0, lyUSBack)
        '************* BASE OF EIGHT **************
        gActiveCAD.SetLayer(-1, lyUSFront)
        ' The tab is a single scallop whose straight edge is LegLength long and whose curve dips 1
        ' below it, the same chord as each flap scallop. In the example that is about 2.53 wide.
        gActiveCAD.SetColor(-1, colUSFront)
        '*************   start point of Fold ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = LegLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledCircleMarking(P10)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = LegLength / 2
        dpP1.Y = -1
        dpP2.X = LegLength
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '**************   Text   ********************
        dpP0.X = 1
        dpP0.Y = -0.5
        gsPieceName = "Scalloped Clutch - Tab"
        DrawAccessoryText(dpP0, lyUSFront)

        '************ PANEL BACK ************
        gActiveCAD.SetLayer(-1, lyUCBack)
        ' The base is a half lens against the fold. Two arcs leave (0,0) and (0,D), start out
        ' nearly parallel to the edge through middle points 0.25 along it, and meet at (W/2,D/2);
        ' with W=10 and D=4 they meet at (5,2).
        gActiveCAD.SetColor(-1, colUCBack)
        '************* LEFT CF ************
        dpP0.X = 0
        dpP0.Y = udtAccess.Depth + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
		dpP0.X = 0.25
        dpP0.Y = udtAccess.Depth / 2
        DrawFoldlineText(dpP0)

        '*************   Guardcentered   ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0.25
        dpP1.Y = 0
        dpP2.X = udtAccess.Width / 2
        dpP2.Y = udtAccess.Depth / 2
        AddArcBP(dpP0, dpP1, dpP2)
        SmallRectangleMarking(dpP2)
        '*************   Center arc  ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Depth
        dpP1.X = 0.25
        dpP1.Y = udtAccess.Depth
        dpP2.X = udtAccess.Width / 2
        dpP2.Y = udtAccess.Depth / 2
        AddArcBP(dpP0, dpP1, dpP2)
		dpP0.X = 1
        dpP0.Y = udtAccess.Depth - 0.5
        gsPieceName = "Scalloped Clutch - Bag Base"
        DrawAccessoryText(dpP0, lyUCBack)

        ' Seam allowance is added for the five drafted layers, only when SeamAll is positive.
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUFront, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUBack, colUBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUCBack, colUCBack, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUSFront, colUSFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUSBack, colUSBack, True)

        ' Layer offsets in multiples of Width and Depth; the lyUFront front stays at the origin.
        dpP0.X = (udtAccess.Width * 2)
        dpP0.Y = 0
        SeparatePieces(lyUSBack, dpP0)
        dpP0.X = (udtAccess.Width * 2)
        dpP0.Y = (udtAccess.Depth * 3)
        SeparatePieces(lyUSFront, dpP0)
        dpP0.X = (udtAccess.Width)
        dpP0.Y = 0
        SeparatePieces(lyUBack, dpP0)
        dpP0.X = (udtAccess.Width * 2)
        dpP0.Y = 0
        SeparatePieces(lyUCBack, dpP0)
    End Sub
	
	''' <summary>
	''' Drafts a single clam shell piece with a curved top, flared lower corners and two darts in
	''' the bottom curve. It adds seams but does no layer separation.
	''' </summary>
	Sub ClamShellPurse()
        '************* FRONT OF A FOLDED PURSE **************
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        '*************   semi-circle   ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 0.9
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = udtAccess.Height
        dpP2.X = udtAccess.Width
        dpP2.Y = udtAccess.Height * 0.9
        AddArcBP(dpP0, dpP1, dpP2)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP2)
        '*************   Left leg   ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 0.9
        dpP1.X = -1
        dpP1.Y = udtAccess.Height * 0.5
        AddLineBP(dpP0, dpP1)
        '*************   Lying quarter   ***********************
        dpP0.X = -1
        dpP0.Y = udtAccess.Height * 0.5
        dpP1.X = -(udtAccess.Width * 0.2)
        dpP1.Y = 0.25
        dpP2.X = -(udtAccess.Width * 0.125)
        dpP2.Y = 0
        ' The corner arc bends from (-1,5) through (-1.6,0.25) to (-W/8,0) and hands off to the
        ' bottom curve. With W=8 both X ends are -1.
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   Right leg   ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height * 0.9
        dpP1.X = udtAccess.Width + 1
        dpP1.Y = udtAccess.Height * 0.5
        AddLineBP(dpP0, dpP1)
        '*************   Lying quarter   ***********************
        dpP0.X = udtAccess.Width + 1
        dpP0.Y = udtAccess.Height * 0.5
        dpP1.X = udtAccess.Width + (udtAccess.Width * 0.2)
        dpP1.Y = 0.25
        dpP2.X = udtAccess.Width + (udtAccess.Width * 0.125)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '*************   BOTTOM CENTER   ***********************
        dpP0.X = -(udtAccess.Width * 0.125)
        dpP0.Y = 0
        dpP1.X = (udtAccess.Width / 2)
        dpP1.Y = -0.25
        dpP2.X = udtAccess.Width + (udtAccess.Width * 0.125)
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '******* LOCATE DARTS
        P0.X = dpP0.X
        P0.Y = dpP0.Y
        LocatePtArc(dpP0, dpP1, dpP2, udtAccess.Width * 0.125, P1)

        LocateMid(P0, P1, P2)
        LinePt(P2, P0, udtAccess.Width * 0.125, -gdRAngle, P3)
        'What is the direction on the second end of the dart
        'Go towards the center of arc, 1 back
        Locate(P2, P3, 1, P3)
        '******* DART 1
        DrawDartLeg(P0, P3)
        DrawDartLeg(P1, P3)

        ' The right dart mirrors the left. It measures from the right end back along the curve, so
        ' gdRAngle changes sign to turn the apex the same way, toward the inside of the piece.
        P4.X = dpP2.X
        P4.Y = dpP2.Y
        LocatePtArc(dpP2, dpP1, dpP0, udtAccess.Width * 0.125, P5)

        LocateMid(P4, P5, P6)
        LinePt(P6, P4, udtAccess.Width * 0.125, gdRAngle, P7)
        'What is the direction on the second end of the dart
        'Go towards the center of arc, 1 back
        Locate(P6, P7, 1, P7)
        '******* DART 2
        DrawDartLeg(P4, P7)
        DrawDartLeg(P5, P7)

        '*************   GRAIN LINE ARROW *********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = 1
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = udtAccess.Height - 1
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 4
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Clam Shell Purse"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)
        ' With only one layer drafted there is nothing to separate afterwards.
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUFront, colUFront, True)
    End Sub
	
	''' <summary>
	''' Drafts a gathered body, a rectangular base, a top band and a side panel. Seams are added
	''' with False as the last argument, then three layers are moved off the body.
	''' </summary>
	Sub GatheredClutch()
        
        '*************   FRONT O F 3 BODY   ***********************
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        ' Body: the y=0 edge runs from 0 to W, and the sides slope out by 2 to a top arc from
        ' (-2,H) to (W+2,H) through ((W+2)/2,H+0.5). The notches at the side midpoints pair with
        ' the notches on the side panel.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -2
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        LeftNotch(P10)
        '*************   top   ***********************
        dpP0.X = -2
        dpP0.Y = udtAccess.Height
        dpP1.X = (udtAccess.Width + 2) / 2
        dpP1.Y = udtAccess.Height + 0.5
        dpP2.X = udtAccess.Width + 2
        dpP2.Y = udtAccess.Height
        AddArcBP(dpP0, dpP1, dpP2)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)
        '*************   bottom   ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        ' The filled rectangle at the bottom midpoint pairs with the filled rectangles on the
        ' base's long edges.
        FilledRectangleMarking(P10)
        '*************   bottom conect   ***********************
        dpP0.X = udtAccess.Width + 2
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RightNotch(P10)
        '**************   Grain  ********************
        dpP0.X = udtAccess.Width - 1
        dpP0.Y = udtAccess.Height / 2
        dpP1.X = 1
        dpP1.Y = udtAccess.Height / 2
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = (udtAccess.Height / 2) - 1
        gsPieceName = "Gathered Clutch - Body"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)
        '*************   BASE OF TWO  ***********************
        gActiveCAD.SetLayer(-1, lyUCFront)
        ' The base is a W by D rectangle with open rectangle marks at the short-side midpoints and
        ' filled ones on the long edges.
        gActiveCAD.SetColor(-1, colUCFront)
        '*************   left side  ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        ' The handle of the entity just drawn is fetched straight after AddLineBP, so
        ' SetDoNotCopyXData tags the left side of the base and no other entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        LocateMid(dpP0, dpP1, P10)
        RectangleMarking(P10)
        '*************   top   ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledRectangleMarking(P10)
        '*************   right side  ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RectangleMarking(P10)
        '*************   bottom  ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        FilledRectangleMarking(P10)

        '**************   Grain  ********************
        dpP0.X = 1
        dpP0.Y = (udtAccess.Depth) / 2
        dpP1.X = (udtAccess.Width) - 1
        dpP1.Y = (udtAccess.Depth) / 2
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Depth / 4
        gsPieceName = "Gathered Clutch - Bottom"
        DrawAccessoryText(dpP0, lyUCFront)
        '*************  TOP Band OF 4 3 of  **************
        gActiveCAD.SetLayer(-1, lyUBack)
        ' The top band is 0.75W by 1.5. Its first line gets a copies value of 3 through
        ' SetNumCopiesXData, using the same fetch-then-tag order as the base.
        gActiveCAD.SetColor(-1, colUBack)
        '*************   Length 1   ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 1.5
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        '*************   Width   ***********************
        dpP0.X = 0
        dpP0.Y = 1.5
        dpP1.X = udtAccess.Width * 0.75
        dpP1.Y = 1.5
        AddLineBP(dpP0, dpP1)
        '*************   Top return   ***********************
        dpP0.X = udtAccess.Width * 0.75
        dpP0.Y = 1.5
        dpP1.X = udtAccess.Width * 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '*************   Bottom   ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width * 0.75
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)
        LocateMid(dpP0, dpP1, P10)
        ' The circle at the band's midpoint pairs with the circle at the midpoint of the body's
        ' top arc.
        CircleMarking(P10)
        '**************   Grain  ********************
        dpP0.X = 1
        dpP0.Y = 0.75
        dpP1.X = (udtAccess.Width * 0.75) - 1
        dpP1.Y = 0.75
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = 0.25
        gsPieceName = "Gathered Clutch - Top Band"
        DrawAccessoryText(dpP0, lyUBack)
        '************ FSIDE 5 Side of  ************
        gActiveCAD.SetLayer(-1, lyUSBack)
        ' Side panel: a D-wide base narrowing to a top edge from 0.33D to 0.67D at height H. With
        ' D=6 the top runs from 1.98 to 4.02.
        gActiveCAD.SetColor(-1, colUSBack)
        '************* lal  ************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth * 0.33
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        LeftNotch(P10)
        '************* bottom    ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RectangleMarking(P10)
        '************* conect line  ***********************
        dpP0.X = udtAccess.Depth * 0.67
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        RightNotch(P10)
        '************* top    ***********************
        dpP0.X = udtAccess.Depth * 0.33
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth * 0.67
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)
        '**************   Grain  ********************
        dpP0.X = udtAccess.Depth * 0.5
        dpP0.Y = 0.5
        dpP1.X = udtAccess.Depth * 0.5
        dpP1.Y = udtAccess.Height - 0.5
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = 0.5
        dpP0.Y = 1
        gsPieceName = "Gathered Clutch - Side"
        DrawAccessoryText(dpP0, lyUSBack)

        ' Only the four drafted layers get seams, each with False as the last argument, where the
        ' other Subs pass True.
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUFront, colUFront, False)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUSBack, colUSBack, False)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUBack, colUBack, False)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUCFront, colUCFront, False)

        ' With D=4, the base moves down to span y from -6 to -2 and the band to -10 to -8.5, so
        ' they stack below the body. The side moves W+3 to the right.
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Depth + 2)
        SeparatePieces(lyUCFront, dpP0)
        dpP0.X = 0
        dpP0.Y = -(6 + udtAccess.Depth)
        SeparatePieces(lyUBack, dpP0)
        dpP0.X = (udtAccess.Width + 3)
        dpP0.Y = 0
        SeparatePieces(lyUSBack, dpP0)
    End Sub
	
	''' <summary>
	''' Drafts a barrel end whose edges are measured from a diameter derived from Circum, plus a
	''' straight ruffle strip that is Circum long.
	''' </summary>
	Sub BarrelPurse()
		Dim CircumCalc As Double
        ' Dividing by 2π/2, that is π, turns the circumference into the matching diameter. A
        ' Circum of 31.4159 gives a CircumCalc of 10.
        CircumCalc = udtAccess.Circum / (6.28318530717958 / 2)
        '************* MAKE 5 SIDE CF RETICILE ************
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        '*************   START POINT OF FOLD   ***********************
        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 0.5
        dpP1.X = CircumCalc / 2
        dpP1.Y = (udtAccess.Height * 0.5) - (CircumCalc / 4)
        dpP2.X = CircumCalc + (CircumCalc / 2)
        dpP2.Y = udtAccess.Height * 0.5
        LocatePtArc(dpP0, dpP1, dpP2, CircumCalc * 0.33, P0)
        LocatePtArc(dpP2, dpP1, dpP0, CircumCalc * 0.33, P1)
        AddArcBP(P0, dpP1, P1)
        ' The top arc is tagged for 3 copies, fetching its handle directly after AddArcBP.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)
        '*************   BOTTOM CURVE   ***********************     
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = CircumCalc / 2
        dpP1.Y = -(CircumCalc / 4)
        dpP2.X = CircumCalc + (CircumCalc / 2)
        dpP2.Y = 0
        ' The bottom arc spans from 0 to 1.5·CircumCalc and bulges by CircumCalc/4 on the same
        ' side as the top arc.
        AddArcBP(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P10)
        CircleMarking(P10)
        '************* DART ON LEFT **************
        dpP0.X = 0
        dpP0.Y = 0
        AddLineBP(dpP0, P0)
        ' Small circles 0.5 and 1 from P0 down the left side; the matching pair on the right side
        ' anchors the two arc marking lines below.
        Locate(P0, dpP0, 0.5, P2)
        SmallCircleMarking(P2)
        Locate(P0, dpP0, 1, P3)
        SmallCircleMarking(P3)
        LocateMid(dpP0, P0, P10)
        LeftNotch(P10)
        '************* DART ON RIGHT **************
        dpP0.X = CircumCalc + (CircumCalc / 2)
        dpP0.Y = 0
        AddLineBP(dpP0, P1)
        Locate(P1, dpP0, 0.5, P4)
        SmallCircleMarking(P4)
        Locate(P1, dpP0, 1, P5)
        SmallCircleMarking(P5)
        LocateMid(dpP0, P1, P10)
        RightNotch(P10)
        '*************   Arc Marking   ***********************
        dpP0.X = CircumCalc / 2
        ' The two marking arcs join the 0.5 and 1 circle pairs through points 0.5 and 1 beyond the
        ' top arc's middle point, so they echo the top edge at two insets.
        dpP0.Y = (udtAccess.Height * 0.5) - (CircumCalc / 4) - 0.5
        DrawArcMarkings(P2, dpP0, P4)
        dpP0.X = CircumCalc / 2
        dpP0.Y = (udtAccess.Height * 0.5) - (CircumCalc / 4) - 1
        DrawArcMarkings(P3, dpP0, P5)
        '**************   GRAIN  ********************
        dpP0.X = CircumCalc / 2
        ' The grainline at x=C/2 runs from the bottom arc's chord up to within C/3 of the guide
        ' level.
        dpP0.Y = (udtAccess.Height * 0.5) - (CircumCalc / 3)
        dpP1.X = CircumCalc / 2
        dpP1.Y = 0
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = (CircumCalc / 2) + 0.25
        dpP0.Y = udtAccess.Height / 4
        gsPieceName = "Barrel Purse"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)

        '************* MAKE LINING **************
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
        '*************   HEIGHT   ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 1.5
        AddLineBP(dpP0, dpP1)
        '*************   WIDTH   ***********************
        dpP0.X = 0
        dpP0.Y = 1.5
        dpP1.X = udtAccess.Circum
        dpP1.Y = 1.5
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)
        '*************   NEXT HIGHT   ***********************
        dpP0.X = udtAccess.Circum
        dpP0.Y = 1.5
        dpP1.X = udtAccess.Circum
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '*************   BOTTOM   ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Circum
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        LocateMid(dpP0, dpP1, P10)
        CircleMarking(P10)
        '**************   GRAIN  ********************
        dpP0.X = 2
        dpP0.Y = 1
        dpP1.X = (udtAccess.Circum) - 2
        dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)
        '**************   TEXT  ********************
        dpP0.X = 2
        dpP0.Y = 0.25
        gsPieceName = "Barrel Reticule - Ruffle"
        DrawAccessoryText(dpP0, lyUBack)

        If (udtSetting.SeamAll > 0) Then AddSeams(lyUFront, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUBack, colUBack, True)

        ' Only the ruffle is moved, by -Width in Y; the barrel end stays at the origin.
        dpP0.X = 0
        dpP0.Y = -(udtAccess.Width)
        SeparatePieces(lyUBack, dpP0)
    End Sub
	
	''' <summary>
	''' Drafts a muff front, an upper lining facing and a pocket. All three share the same trapezoid
	''' sides and either its curved edge or the same corner points.
	''' </summary>
	Sub MuffReticule()
        '************* MAKE 2 UPPER 5 SIDE CF RETICILE ************
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        '*************   Height   ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        '*************   Radius of front   ***********************
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)
        SmallCircleMarking(P2)
        SmallCircleMarking(P3)
        '*************   the top   ***********************
        dpP0.X = udtAccess.Width - 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' Square marks at the y=H corners; the facing repeats them at the same spots.
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)
        '*************   Lower Radius of the back   ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)
        SmallCircleMarking(P2)
        SmallCircleMarking(P3)
        '*************   BOTTOM CURVE   ***********************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = -2
        dpP2.X = udtAccess.Width
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '**************   GRAIN  ********************
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = -1
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Muff Reticule"
        DrawAccessoryText(dpP0, lyUFront)
        dpP0.Y = dpP0.Y - 0.625
        DrawCopyrightText(dpP0, lyUFront)
		
		'************* MAKE 5 SIDE UPPER LINING SIDE FACING SIDE   ************
        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)
        '*************   Height   ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = 0
        ' The facing's sides are cut 0.33H down from the y=H corners, at P0 and P1. Its lower edge
        ' is an arc between them that dips 2 below P0.Y at x=W/2.
        Locate(dpP0, dpP1, udtAccess.Height * 0.33, P0)
        AddLineBP(dpP0, P0)
        '*************   the top   ***********************
        dpP0.X = udtAccess.Width - 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)
        '*************   Lower Radius of the back   ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        ' The right side is measured from the upper corner dpP1 toward (W,0), the same direction
        ' as the left side, so P1 mirrors P0.
        Locate(dpP1, dpP0, udtAccess.Height * 0.33, P1)
        AddLineBP(P1, dpP1)
        '*************   BOTTOM CURVE   ***********************
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = P0.Y - 2
        AddArcBP(P0, dpP1, P1)
        '**************   GRAIN  ********************
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = udtAccess.Height - 0.5
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = P0.Y - 1
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height - 2
        gsPieceName = "Muff Reticule"
        DrawAccessoryText(dpP0, lyUSFront)
		
        '************* MAKE 14 UPPER LINING SIDE FACING CENTER   ************
        gActiveCAD.SetLayer(-1, lyUCFront)
        gActiveCAD.SetColor(-1, colUCFront)
        '*************   Height   ***********************
        dpP0.X = 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = 0
        dpP1.Y = 0
        Locate(dpP0, dpP1, udtAccess.Height * 0.25, P2)
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)
        SmallCircleMarking(P3)
        AddLineBP(P2, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' Only the pocket's left side is tagged do-not-copy, fetched straight after it is drawn.
        SetDoNotCopyXData(glEHandle0)
        '*************   the top   ***********************
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5
        dpP1.Y = udtAccess.Height
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P4)
        ' P3 is reused here for the right upper end. The left circle that used the old P3 was
        ' already drawn, so overwriting it is harmless.
        Locate(dpP1, dpP0, udtAccess.Height * 0.25, P3)
        SmallCircleMarking(P4)
        AddLineBP(dpP0, P3)
        AddLineBP(P2, P3)
        '*************   BOTTOM CURVE  ************
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2
        dpP1.Y = -2
        dpP2.X = udtAccess.Width
        dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        '**************   GRAIN  ********************
        dpP0.X = udtAccess.Width / 3
        dpP0.Y = P2.Y - 1
        dpP1.X = udtAccess.Width / 3
        dpP1.Y = -1
        DrawGrainline(dpP0, dpP1)
        '**************   Text   ********************
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Muff Reticule - Pocket"
        DrawAccessoryText(dpP0, lyUCFront)

        ' Seam allowance goes on all three layers only when SeamAll is positive.
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUFront, colUFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUCFront, colUCFront, True)
        If (udtSetting.SeamAll > 0) Then AddSeams(lyUSFront, colUSFront, True)

        ' The facing is moved up by H+3 and the pocket right by W+3, leaving the front at the
        ' origin.
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(lyUSFront, dpP0)
        dpP0.X = udtAccess.Width + 3
        dpP0.Y = 0
        SeparatePieces(lyUCFront, dpP0)
    End Sub
	
End Module
