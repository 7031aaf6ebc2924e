' Draws the jabot, square-neck, sailor and sailor inset collar pattern pieces into the active CAD
' drawing. Each routine sets a layer and colour, then adds lines, arcs, markings, seam allowances
' and a piece label. The drafting values (Ff, Depth, Cb, Fb, YOffset, BackNeck, ShldNeckPt) and
' the scratch points (dpP0, dpP1, P0 to P5) are not declared in these routines, so each step
' overwrites them and later steps read the latest assignment. The square-neck and both sailor
' routines rebuild their back-neck points around ShldNeckPt with one combined angle made from the
' front and back shoulder angles. A handle fetched with Last straight after a draw call lets XData
' tags (copy count, mirror line, do-not-copy) attach to that exact entity.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modCollars
	
	''' <summary>
	''' Builds two mirror-image halves across x = 0 from gdFNeckLength and CollarWidth alone. With
	''' gdFNeckLength 6 and CollarWidth 3, the left half is an arc from (0, -3) to (-3, 0), a line
	''' out to (-6, 0) and a line back to the tip (0, -9); the right half negates x.
	''' </summary>
	Friend Sub JabotCollar()
		
		modGlobals.gActiveCAD.SetLayer(- 1, lyUCollar)
		modGlobals.gActiveCAD.SetColor(- 1, modLayerConstants.colUCollar)
		
		'Draw the first half (graphic only)
		dpP0.x = 0
		dpP0.y = -modGlobals.gdFNeckLength / 2
		' dpP1 sits 0.25 left of the start and is passed between the arc's end points; the second
		' half passes +0.25 instead.
		dpP1.x = - 0.25
		dpP1.y = -modGlobals.gdFNeckLength / 2
		dpP2.x = 0 - modGlobals.gdFNeckLength / 2
		dpP2.y = 0
		modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)
		
		dpP0.x = 0 - modGlobals.gdFNeckLength / 2
		dpP0.y = 0
		dpP1.x = 0 - (modStructures.udtSetting.CollarWidth + modGlobals.gdFNeckLength / 2)
		dpP1.y = 0
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		dpP0.x = 0
		dpP0.y = -modGlobals.gdFNeckLength / 2
		dpP1.x = 0
		' The center front marking runs from the arc start down to 1.5 times gdFNeckLength below
		' the origin, the tip both outer edges close to.
		dpP1.y = - (modGlobals.gdFNeckLength + modGlobals.gdFNeckLength / 2)
		modMarkings.DrawCF(dpP0, dpP1)
		
		dpP0.x = 0 - (modStructures.udtSetting.CollarWidth + modGlobals.gdFNeckLength / 2)
		dpP0.y = 0
		dpP1.x = 0
		dpP1.y = - (modGlobals.gdFNeckLength + modGlobals.gdFNeckLength / 2)
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		'Draw the second half (graphic only)
		dpP0.x = 0
		dpP0.y = -modGlobals.gdFNeckLength / 2
		dpP1.x = 0.25
		dpP1.y = -modGlobals.gdFNeckLength / 2
		dpP2.x = modGlobals.gdFNeckLength / 2
		dpP2.y = 0
		modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)
		
		dpP0.x = modGlobals.gdFNeckLength / 2
		dpP0.y = 0
		dpP1.x = modStructures.udtSetting.CollarWidth + modGlobals.gdFNeckLength / 2
		dpP1.y = 0
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		dpP0.x = modStructures.udtSetting.CollarWidth + modGlobals.gdFNeckLength / 2
		dpP0.y = 0
		dpP1.x = 0
		dpP1.y = - (modGlobals.gdFNeckLength + modGlobals.gdFNeckLength / 2)
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		'Add Seams
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUCollar, modLayerConstants.colUCollar, False)
		
		dpP0.x = 0.5
		dpP0.y = - (modGlobals.gdFNeckLength / 2) - 1
		modGlobals.gsPieceName = modStructures.udtStyleText.CollarStyle & " Collar"
		modText.DrawText(dpP0, lyUCollar)
		
	End Sub
	
	Friend Sub SquareNeckCollar()
		Dim CupAngle As Double
		Dim NeckOverlapAngle As Double
		
		modGlobals.gActiveCAD.SetLayer(- 1, lyUCollar)
		modGlobals.gActiveCAD.SetColor(- 1, modLayerConstants.colUCollar)
		
		modNecklineCalculations.GetExtensions(FExtension, BExtension)
		modDartCalculations.BustCupAdjustment(CupAngle)
		
		Ff = modStructures.udtMeas.Cf + 2.75
		Depth = (modStructures.udtMeas.Cf / 3) * 2
		' 5 / 8 is floating division in Visual Basic, so 0.625 is subtracted. With Cf 15 and
		' measured Cb 16, Depth is 10 and the module-level Cb becomes 10 + 1 - 8 + 16 - 0.625 =
		' 18.375.
		Cb = Depth + 1 - (modStructures.udtMeas.Cb / 2) + modStructures.udtMeas.Cb - 5 / 8
		Fb = Cb + 1 + modStructures.udtSetting.BNeckDepth
		
		' Ff - Cf is always 2.75 and Fb - Cb is always 1 + BNeckDepth, so YOffset is 1.75 -
		' BNeckDepth whatever the measurements; BNeckDepth 1 gives 0.75.
		YOffset = Ff - modStructures.udtMeas.Cf - (Fb - Cb)
		' BackNeck sets how far left of the front neck x the unrotated back points are placed.
		BackNeck = modGlobals.gdBodyWidth - System.Math.Abs(modGlobals.gdpBNeckPt.x)
		
		ShldNeckPt.x = modGlobals.gdpFNeckPt.x
		' ShldNeckPt keeps the front neck x and sits at height CollarWidth + 2.75.
		ShldNeckPt.y = modStructures.udtSetting.CollarWidth + (Ff - modStructures.udtMeas.Cf)
		
		'Get FNeckpoint
		dpP0.x = FExtension
		dpP0.y = modStructures.udtMeas.Cf - modStructures.udtSetting.FNeckDepth
		P0.x = 0
		P0.y = 0
		P1.x = 0
		P1.y = 1
		modCalculations.FindInt(dpP0, modGlobals.gdpFNeckPt, P0, P1, CfNeckPt)
		LegLength = modCalculations.LINELENGTH(CfNeckPt, dpP0)
		
		dpP1.x = 0
		dpP1.y = modStructures.udtSetting.CollarWidth - modStructures.udtSetting.FNeckDepth
		modCalculations.Locate(ShldNeckPt, dpP1, modGlobals.gdFNeckLength, CfNeckPt)
		
		' CfNeckPt ends as the Locate result with its x reset to one unit right of ShldNeckPt.x.
		CfNeckPt.x = ShldNeckPt.x + 1
		
		'Get Fangle and open to radians
		dpP0.x = modGlobals.gdpFNeckPt.x - 2
		dpP0.y = modGlobals.gdpFNeckPt.y
		' FAngle is measured at the front neck point between a 2-unit ray to the left and the
		' front shoulder point; NeckOverlapAngle is INCHtoRAD of 0.25 against the same ray.
		FAngle = modCalculations.CalcAngle(modGlobals.gdpFNeckPt, dpP0, modGlobals.gdpFShldPt)
		NeckOverlapAngle = modCalculations.INCHtoRAD(modGlobals.gdpFNeckPt, dpP0, 0.25)
		
		dpP0.x = modGlobals.gdpBNeckPt.x + 2
		dpP0.y = modGlobals.gdpBNeckPt.y
		dpP1.x = modGlobals.gdpBNeckPt.x
		dpP1.y = modGlobals.gdpBNeckPt.y
		' BAngle is the back counterpart, taken at the back neck point with a 2-unit ray to the
		' right and the back shoulder point.
		BAngle = modCalculations.CalcAngle(dpP1, modGlobals.gdpBShldPt, dpP0)
		
		' Absolute values make the total independent of the sign CalcAngle returns. For example,
		' FAngle 0.3, BAngle -0.2 and an overlap of 0.05 give about 3.14 + 0.55 = 3.69 radians.
		dAngle = modCalculations.DEG2RAD(180) + System.Math.Abs(FAngle) + System.Math.Abs(BAngle) + NeckOverlapAngle
		
		dpP0.x = modGlobals.gdpFNeckPt.x
		dpP0.y = modStructures.udtSetting.CollarWidth + (Ff - modStructures.udtMeas.Cf)
		
		'First draw front line
		modFunctionCalls.AddLineBP(dpP0, CfNeckPt)
		
		' Last must follow AddLineBP directly so that glEHandle0 is the front line when its copy
		' count of 3 is stored.
		bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
		modAAConvertXData.SetNumCopiesXData(modGlobals.glEHandle0, 3)
		
		modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 0.25, P0)
		modCalculations.LinePt(P0, dpP0, 0.25, - modGlobals.gdRAngle, P3)
		modCalculations.Locate(P0, P3, modStructures.udtSetting.CollarWidth, P3)
		
		'Then draw shoulder line
		dpP0.x = modGlobals.gdpFNeckPt.x
		dpP0.y = modStructures.udtSetting.CollarWidth + (Ff - modStructures.udtMeas.Cf)
		modMarkings.FilledRectangleMarking(dpP0)
		
		'Then draw front seam line
		dpP0.x = modGlobals.gdpFNeckPt.x
		dpP0.y = modStructures.udtSetting.CollarWidth + (Ff - modStructures.udtMeas.Cf)
		modCalculations.Locate(CfNeckPt, dpP0, modStructures.udtSetting.CollarWidth, P0)
		' CfStylePt lies CollarWidth from CfNeckPt, turned by gdRAngle from the front edge
		' direction.
		modCalculations.LinePt(CfNeckPt, P0, modStructures.udtSetting.CollarWidth, modGlobals.gdRAngle, CfStylePt)
		modFunctionCalls.AddLineBP(CfNeckPt, CfStylePt)
		
		'Then back neck
		dpP0.x = modGlobals.gdpFNeckPt.x - BackNeck
		dpP0.y = modStructures.udtSetting.CollarWidth + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP0)
		' Each back point starts at an unrotated spot left of ShldNeckPt. LinePt then rebuilds it
		' from ShldNeckPt using that distance and dAngle, so CbNeckPt, the arc's middle point and
		' CbStylePt share one rotation.
		modCalculations.LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)
		
        'Reconstruct point for arc
		dpP1.x = modGlobals.gdpFNeckPt.x - BackNeck + 0.5
		dpP1.y = modStructures.udtSetting.CollarWidth + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP1)
		modCalculations.LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)
		modFunctionCalls.AddArcBP(CbNeckPt, dpP1, ShldNeckPt)
		
		' P0 comes from the arc near ShldNeckPt; the second call overwrites the first. It is then
		' turned by gdRAngle and set CollarWidth from ShldNeckPt to form the outer shoulder
		' corner. P2, raised 0.25 from it, is the middle point of the outer arc to CbStylePt.
		modFunctionCalls.LocatePtArc(CbNeckPt, dpP1, ShldNeckPt, 0.25, P0)
		modFunctionCalls.LocatePtArc(ShldNeckPt, dpP1, CbNeckPt, 0.25, P0)
		modCalculations.LinePt(ShldNeckPt, P0, 0.25, modGlobals.gdRAngle, P0)
		modCalculations.Locate(ShldNeckPt, P0, modStructures.udtSetting.CollarWidth, P0)
        P2.x = P0.x
		P2.y = P0.y + 0.25
		
        'Then center back
		dpP1.x = modGlobals.gdpFNeckPt.x - BackNeck
		' Without CollarWidth in y, CbStylePt starts CollarWidth below the unrotated back neck
		' point.
		dpP1.y = 0 + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP1)
		modCalculations.LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
		modFunctionCalls.AddLineBP(CbNeckPt, CbStylePt)

		modFunctionCalls.AddArcBP(P0, P2, CbStylePt)
        'Now draw other half
        modFunctionCalls.AddLineBP(P0, CfStylePt)
		
		' The grainline ends start 0.5 in from each end of the center back line. They are shifted
		' by LinePt with +gdRAngle and -gdRAngle respectively, then pulled 0.25 toward each other.
		modCalculations.Locate(CbNeckPt, CbStylePt, 0.5, P4)
		modCalculations.Locate(CbStylePt, CbNeckPt, 0.5, P5)
		modCalculations.LinePt(CbNeckPt, P4, 0.5, modGlobals.gdRAngle, P4)
		modCalculations.LinePt(CbStylePt, P5, 0.5, - modGlobals.gdRAngle, P5)
		modCalculations.Locate(P4, P5, 0.25, P4)
		modCalculations.Locate(P5, P4, 0.25, P5)
		modMarkings.DrawGrainline(P4, P5)
		
		dpP0.x = P0.x + 1.5
		dpP0.y = modStructures.udtSetting.CollarWidth
		modGlobals.gsPieceName = modStructures.udtStyleText.CollarStyle & " Collar"
        modText.DrawText(dpP0, lyUCollar)
		
		'Add Seams
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyUCollar, modLayerConstants.colUCollar, True)
	End Sub
	
	''' <summary>
	''' Draws a half collar with a center back fold: the front edge, a rotated back neck arc, the
	''' fold line, an outer edge BWidth / 2 - 1 long, and a curve back to CfNeckPt.
	''' </summary>
	Friend Sub SailorCollar()
		Dim NeckOverlapAngle As Double
		
		modGlobals.gActiveCAD.SetLayer(- 1, lyUCollar)
		modGlobals.gActiveCAD.SetColor(- 1, modLayerConstants.colUCollar)
		
		modNecklineCalculations.GetExtensions(FExtension, BExtension)
		
		NeckOverlapAngle = 0
		
		Ff = modStructures.udtMeas.Cf + 2.75
		Depth = (modStructures.udtMeas.Cf / 3) * 2
		Cb = Depth + 1 - (modStructures.udtMeas.Cb / 2) + modStructures.udtMeas.Cb - 5 / 8
		Fb = Cb + 1 + modStructures.udtSetting.BNeckDepth
		
		YOffset = Ff - modStructures.udtMeas.Cf - (Fb - Cb)
		BackNeck = modGlobals.gdBodyWidth - System.Math.Abs(modGlobals.gdpBNeckPt.x)
		
		ShldNeckPt.x = modGlobals.gdpFNeckPt.x
		ShldNeckPt.y = modStructures.udtSetting.CollarWidth + (Ff - modStructures.udtMeas.Cf)
		
		dpP1.x = 0
		dpP1.y = modStructures.udtSetting.CollarWidth - modStructures.udtSetting.FNeckDepth
		' Unlike SquareNeckCollar, CfNeckPt keeps this Locate result unchanged.
		modCalculations.Locate(ShldNeckPt, dpP1, modGlobals.gdFNeckLength, CfNeckPt)
		
		dpP0.x = modGlobals.gdpFNeckPt.x - 2
		dpP0.y = modGlobals.gdpFNeckPt.y
		FAngle = modCalculations.CalcAngle(modGlobals.gdpFNeckPt, dpP0, modGlobals.gdpFShldPt)
		NeckOverlapAngle = modCalculations.INCHtoRAD(modGlobals.gdpFNeckPt, dpP0, 0.25)
		
		dpP0.x = modGlobals.gdpBNeckPt.x + 2
		dpP0.y = modGlobals.gdpBNeckPt.y
		dpP1.x = modGlobals.gdpBNeckPt.x
		dpP1.y = modGlobals.gdpBNeckPt.y
		BAngle = modCalculations.CalcAngle(dpP1, modGlobals.gdpBShldPt, dpP0)
		
        dAngle = modCalculations.DEG2RAD(180) + System.Math.Abs(FAngle) + System.Math.Abs(BAngle) + NeckOverlapAngle
		
		'First draw front line
		modFunctionCalls.AddLineBP(ShldNeckPt, CfNeckPt)
		modMarkings.FilledRectangleMarking(ShldNeckPt)
		
		'Then back neck
		dpP0.x = modGlobals.gdpFNeckPt.x - BackNeck
		dpP0.y = modStructures.udtSetting.CollarWidth + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP0)
		modCalculations.LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)
		
        'Reconstruct point for arc
		dpP1.x = modGlobals.gdpFNeckPt.x - BackNeck + 0.5
		dpP1.y = modStructures.udtSetting.CollarWidth + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP1)
		modCalculations.LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)

        modFunctionCalls.AddArcBP(CbNeckPt, dpP1, ShldNeckPt)
		
		'Then center back
		dpP1.x = modGlobals.gdpFNeckPt.x - BackNeck
		dpP1.y = 0 + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP1)
		modCalculations.LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
		' CbStylePt is re-set to exactly CollarWidth from CbNeckPt along the rotated direction, so
		' the fold length equals the collar width.
		modCalculations.Locate(CbNeckPt, CbStylePt, modStructures.udtSetting.CollarWidth, CbStylePt)
		
        modMarkings.DrawCB(CbNeckPt, CbStylePt)

		' Last runs right after DrawCB so the mirror-line XData lands on the fold line.
		bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
		modAAConvertXData.SetMirrorLineXData(modGlobals.glEHandle0)
		
		'Now draw other half
		
        modCalculations.Locate(CbStylePt, CbNeckPt, modStructures.udtMeas.BWidth / 2 - 1, P0)
		modCalculations.LinePt(CbStylePt, P0, modStructures.udtMeas.BWidth / 2 - 1, - modGlobals.gdRAngle, P0)
        modFunctionCalls.AddLineBP(CbStylePt, P0)
		
		bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
		modAAConvertXData.SetNumCopiesXData(modGlobals.glEHandle0, 1)
		
		' P1, 0.25 off the edge near P0, is the middle point of the curve that closes the piece at
		' CfNeckPt.
		modCalculations.Locate(P0, CbStylePt, 0.25, P1)
		modCalculations.LinePt(P0, P1, 0.25, - modGlobals.gdRAngle, P1)
        modFunctionCalls.AddArcBP(P0, P1, CfNeckPt)
		
		'Add Seams
		If modStructures.udtSetting.SeamAll > 0 Then
			' Only closures 0, 2, 3, 4, 5, 6 and 8 get markings that extend the fold past each end
			' by SeamAll through a negative distance. Other values skip the markings but still get
			' AddSeams.
			Select Case modStructures.udtStyle.UClosure
				Case 0, 2, 3, 4, 5, 6, 8
					modCalculations.Locate(CbNeckPt, CbStylePt, - modStructures.udtSetting.SeamAll, P4)
					modCalculations.Locate(CbStylePt, CbNeckPt, - modStructures.udtSetting.SeamAll, P5)
					modMarkings.DrawMarkings(CbNeckPt, P4)
					modMarkings.DrawMarkings(CbStylePt, P5)
			End Select
			
			modMarkings.AddSeams(lyUCollar, modLayerConstants.colUCollar, True)
		End If
		
		dpP0.x = CbStylePt.x + 10
		dpP0.y = CbStylePt.y
		modMarkings.AlignPieces(lyUCollar, CbStylePt, P0, CbStylePt, dpP0)
		
		dpP0.x = CbStylePt.x + 3
		dpP0.y = CbStylePt.y + 3
		modGlobals.gsPieceName = modStructures.udtStyleText.CollarStyle & " Collar"
		' giBodySideXData changes only when BClosure is 0; otherwise it keeps its earlier value
		' when DrawText is called.
		If modStructures.udtStyle.BClosure = 0 Then modGlobals.giBodySideXData = 209
		modText.DrawText(dpP0, lyUCollar)
		
		dpP0.x = CbStylePt.x + 0.125
		dpP0.y = CbStylePt.y + 2
		modText.DrawPlaceOnFoldText(dpP0, modGlobals.gdRAngle)
	End Sub
	
	''' <summary>
	''' Draws three pieces in turn: the sailor collar with a shaped front panel on the upper collar
	''' layer, a rectangular inset on the lower collar layer, and a 4.5 by 4.5 tie ring on the
	''' placket layer. The inset and tie ring are each passed to SeparatePieces.
	''' </summary>
	Friend Sub SailorInsetCollar()
		Dim P6 As modStructures.Point2d
		
		modNecklineCalculations.GetExtensions(FExtension, BExtension)
		Ff = modStructures.udtMeas.Cf + 2.75
		Depth = (modStructures.udtMeas.Cf / 3) * 2
		Cb = Depth + 1 - (modStructures.udtMeas.Cb / 2) + modStructures.udtMeas.Cb - 5 / 8
		Fb = Cb + 1 + modStructures.udtSetting.BNeckDepth
		
		ShldNeckPt.x = modGlobals.gdpFNeckPt.x
		ShldNeckPt.y = modStructures.udtSetting.CollarWidth + (Ff - modStructures.udtMeas.Cf)
		
		dpP1.x = 0
		dpP1.y = modStructures.udtSetting.CollarWidth - modStructures.udtSetting.FNeckDepth
		' CfNeckPt is placed Cf along the line from ShldNeckPt, then forced onto x = 0.
		modCalculations.Locate(ShldNeckPt, dpP1, modStructures.udtMeas.Cf, CfNeckPt)
		CfNeckPt.x = 0
		
		dpP0.x = modGlobals.gdpFNeckPt.x - 2
		dpP0.y = modGlobals.gdpFNeckPt.y
		FAngle = modCalculations.CalcAngle(modGlobals.gdpFNeckPt, dpP0, modGlobals.gdpFShldPt)
		OverlapAngle = modCalculations.INCHtoRAD(modGlobals.gdpFNeckPt, dpP0, 0.25)
		
		dpP0.x = modGlobals.gdpBNeckPt.x + 2
		dpP0.y = modGlobals.gdpBNeckPt.y
		dpP1.x = modGlobals.gdpBNeckPt.x
		dpP1.y = modGlobals.gdpBNeckPt.y
		BAngle = modCalculations.CalcAngle(dpP1, modGlobals.gdpBShldPt, dpP0)
		
        dAngle = modCalculations.DEG2RAD(180) + System.Math.Abs(FAngle) + System.Math.Abs(BAngle) + OverlapAngle
		
		YOffset = Ff - modStructures.udtMeas.Cf - (Fb - Cb)
		BackNeck = modGlobals.gdBodyWidth - System.Math.Abs(modGlobals.gdpBNeckPt.x)
		
		' Layer and colour are set only here, after the calculations and before the first draw
		' call.
		modGlobals.gActiveCAD.SetLayer(- 1, lyUCollar)
		modGlobals.gActiveCAD.SetColor(- 1, modLayerConstants.colUCollar)

		'First draw front seam line
		modFunctionCalls.AddLineBP(ShldNeckPt, CfNeckPt)
		modCalculations.Locate(ShldNeckPt, CfNeckPt, modGlobals.gdFNeckLength, dpP0)
		modMarkings.FilledCircleMarking(dpP0)
		
		'Then back neck
		dpP0.x = modGlobals.gdpFNeckPt.x - BackNeck
		dpP0.y = modStructures.udtSetting.CollarWidth + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP0)
		modCalculations.LinePt(ShldNeckPt, dpP0, LegLength, dAngle, CbNeckPt)
		
        'Reconstruct point for arc
		dpP1.x = modGlobals.gdpFNeckPt.x - BackNeck + 0.5
		dpP1.y = modStructures.udtSetting.CollarWidth + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP1)
		modCalculations.LinePt(ShldNeckPt, dpP1, LegLength, dAngle, dpP1)
		modFunctionCalls.AddArcBP(CbNeckPt, dpP1, ShldNeckPt)

        'Then draw shoulder line
        modMarkings.FilledRectangleMarking(ShldNeckPt)
		
		'Then center back
		dpP1.x = modGlobals.gdpFNeckPt.x - BackNeck
		dpP1.y = 0 + YOffset
		LegLength = modCalculations.LINELENGTH(ShldNeckPt, dpP1)
		modCalculations.LinePt(ShldNeckPt, dpP1, LegLength, dAngle, CbStylePt)
		' The center back edge is fixed at 12 from CbNeckPt rather than at CollarWidth.
		modCalculations.Locate(CbNeckPt, CbStylePt, 12, CbStylePt)
		
		' BClosure 0 draws a fold tagged as the mirror line, and 1 to 3 draw a plain line tagged
		' for 3 copies. Any other value draws no center back edge.
		Select Case modStructures.udtStyle.BClosure
			Case 0
				modMarkings.DrawCB(CbNeckPt, CbStylePt)
				bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
				modAAConvertXData.SetMirrorLineXData(modGlobals.glEHandle0)
			Case 1, 2, 3
				modFunctionCalls.AddLineBP(CbNeckPt, CbStylePt)
				bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
				modAAConvertXData.SetNumCopiesXData(modGlobals.glEHandle0, 3)
		End Select

        'Now draw other half
        modCalculations.Locate(CbStylePt, CbNeckPt, modStructures.udtMeas.BWidth / 2, P0)
		modCalculations.LinePt(CbStylePt, P0, modStructures.udtMeas.BWidth / 2, - modGlobals.gdRAngle, P6)
        modFunctionCalls.AddLineBP(CbStylePt, P6)
        ' P1 is 8 from P6 after another -gdRAngle turn, and the side edge P6 to P4 stops 3 short
        ' of P1.
        modCalculations.Locate(P6, CbStylePt, 8, P1)
        modCalculations.LinePt(P6, P1, 8, - modGlobals.gdRAngle, P1)
		modCalculations.Locate(P1, P6, 3, P4)
        modFunctionCalls.AddLineBP(P6, P4)
		
        ' P3 extends the front edge 1 past CfNeckPt, using a negative distance, and P2 is turned 2
        ' off it. P5, 5 from their midpoint, is the shared end of both arcs.
        modCalculations.Locate(CfNeckPt, ShldNeckPt, - 1, P3)
        modFunctionCalls.AddLineBP(CfNeckPt, P3)
        modCalculations.Locate(P3, CfNeckPt, 2, P2)
        modCalculations.LinePt(P3, P2, 2, modGlobals.gdRAngle, P2)
		P0 = modCalculations.LocateMid1(P3, P2)
        modCalculations.LinePt(P0, P3, 1, - modGlobals.gdRAngle, P5)
        modCalculations.Locate(P0, P5, 5, P5)
        modCalculations.Locate(P3, CfNeckPt, - 0.25, P0)
        modFunctionCalls.AddArcBP(P3, P0, P5)
		' P3 and P2 are reassigned here: P3 moves 3 from P1 toward the old P2, and P2 shifts 0.5
		' left, so these steps must stay in this order.
		modCalculations.Locate(P1, P2, 3, P3)
		P2.x = P2.x - 0.5
        modFunctionCalls.AddLineBP(P3, P2)
        modCalculations.Locate(P2, P3, - 0.25, P0)
        modFunctionCalls.AddArcBP(P2, P0, P5)
		P1.x = P1.x + 0.25
        modFunctionCalls.AddLineBP(P4, P3)

		'Add Seams
		If modStructures.udtSetting.SeamAll > 0 Then
			Select Case modStructures.udtStyle.UClosure
				Case 0, 6
					' Only closures 0 and 6 get the extended center back markings here.
					modCalculations.Locate(CbNeckPt, CbStylePt, - modStructures.udtSetting.SeamAll, P4)
					modCalculations.Locate(CbStylePt, CbNeckPt, - modStructures.udtSetting.SeamAll, P5)
					modMarkings.DrawMarkings(CbNeckPt, P4)
					modMarkings.DrawMarkings(CbStylePt, P5)
			End Select
			
			modMarkings.AddSeams(lyUCollar, modLayerConstants.colUCollar, True)
		End If
		
		dpP0.x = CbStylePt.x + 10
		dpP0.y = CbStylePt.y
		' The outer edge is given as CbStylePt to P6 because P0 was reused for the front panel.
		modMarkings.AlignPieces(lyUCollar, CbStylePt, P6, CbStylePt, dpP0)
		
		dpP0.x = CbStylePt.x + 3
		dpP0.y = CbStylePt.y + 3
		modGlobals.gsPieceName = modStructures.udtStyleText.CollarStyle & " Collar"
		If modStructures.udtStyle.BClosure = 0 Then modGlobals.giBodySideXData = 209
		modText.DrawText(dpP0, lyUCollar)
		
		dpP0.x = CbStylePt.x + 0.125
		dpP0.y = CbStylePt.y + 2
		modText.DrawPlaceOnFoldText(dpP0, modGlobals.gdRAngle)
		
		'-------------------------------------
		'Draw 0.25" insert into neck
		'This is done in a separate pattern piece that is an insert (layer 117) into the previous front piece (layer 116)
		'-------------------------------------
        modGlobals.gActiveCAD.SetLayer(- 1, lyLCollar)
        modGlobals.gActiveCAD.SetColor(- 1, modLayerConstants.colLCollar)

        ' P0 sits FNeckDepth along the front edge. The top runs from P0.x - SeamAll to P0.x +
        ' |2·P0.x| + SeamAll, so P0.x -2 with SeamAll 0.5 spans -2.5 to 2.5.
        modCalculations.Locate(ShldNeckPt, CfNeckPt, modStructures.udtSetting.FNeckDepth, P0)
		dpP0.x = P0.x - modStructures.udtSetting.SeamAll
		dpP0.y = P0.y
		dpP1.x = P0.x + System.Math.Abs(P0.x * 2) + modStructures.udtSetting.SeamAll
		dpP1.y = P0.y
		modMarkings.DrawCB(dpP0, dpP1)
		
		bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
		modAAConvertXData.SetMirrorLineXData(modGlobals.glEHandle0)
		
		' Both sides drop from the top corners to CfNeckPt.y, and the bottom line at that height
		' closes the rectangle.
		dpP1.x = dpP0.x
		dpP1.y = CfNeckPt.y
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		dpP0.x = P0.x + System.Math.Abs(P0.x * 2) + modStructures.udtSetting.SeamAll
		dpP0.y = P0.y
		dpP1.x = P0.x + System.Math.Abs(P0.x * 2) + modStructures.udtSetting.SeamAll
		dpP1.y = CfNeckPt.y
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		dpP0.x = P0.x - modStructures.udtSetting.SeamAll
		dpP0.y = CfNeckPt.y
		dpP1.x = P0.x + System.Math.Abs(P0.x * 2) + modStructures.udtSetting.SeamAll
		dpP1.y = CfNeckPt.y
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyLCollar, modLayerConstants.colLCollar, False)
		
		dpP0.x = P0.x + 0.5
		dpP0.y = P0.y - 0.5
		modGlobals.gsPieceName = "Sailor Collar Inset"
		modText.DrawText(dpP0, lyLCollar)
		
		dpP0.x = 8
		dpP0.y = 30
		' The inset is passed (8, 30) and the tie ring below (14, 30).
		modMarkings.SeparatePieces(lyLCollar, dpP0)
		
		'-------------------------------------
		'Draw the tie ring as a separate pattern piece (layer 118)
		'-------------------------------------
		modGlobals.gActiveCAD.SetLayer(- 1, lyCollarPlacket)
		modGlobals.gActiveCAD.SetColor(- 1, modLayerConstants.colCollarPlacket)
		
		dpP0.x = 0
		dpP0.y = 0
		dpP1.x = 0
		dpP1.y = 4.5
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		' Only the first square edge is tagged do-not-copy, so Last must directly follow its
		' AddLineBP.
		bReturnVal = modGlobals.gActiveCAD.Last(modGlobals.glEHandle0)
		modAAConvertXData.SetDoNotCopyXData(modGlobals.glEHandle0)
		
		dpP0.x = 0
		dpP0.y = 4.5
		dpP1.x = 4.5
		dpP1.y = 4.5
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		dpP0.x = 4.5
		dpP0.y = 4.5
		dpP1.x = 4.5
		dpP1.y = 0
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		dpP0.x = 4.5
		dpP0.y = 0
		dpP1.x = 0
		dpP1.y = 0
		modFunctionCalls.AddLineBP(dpP0, dpP1)
		
		' The label sits 1 across and 2 up inside the 4.5 square.
		dpP0.x = 1
		dpP0.y = 2
		modGlobals.gsPieceName = "Sailor Tie Ring"
		modText.DrawText(dpP0, lyCollarPlacket)
		
		If modStructures.udtSetting.SeamAll > 0 Then modMarkings.AddSeams(lyCollarPlacket, modLayerConstants.colCollarPlacket, True)

        dpP0.x = 14
        dpP0.y = 30
        modMarkings.SeparatePieces(lyCollarPlacket, dpP0)
	End Sub
End Module
