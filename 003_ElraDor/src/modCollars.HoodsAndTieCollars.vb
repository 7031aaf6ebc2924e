' Draws hood, placket and collar pattern pieces into the active CAD drawing, one routine per
' style. Each routine selects a layer and colour, then builds the outline from the shared neck
' lengths gdBNeckLength and gdFNeckLength and from the udtSetting values. The scratch points dpP0,
' dpP1 and dpP2 are reassigned before nearly every drawing call, so each step must set every
' coordinate it relies on. gsPieceName is set just before each DrawText call, which itself takes
' only a point and a layer. Seam allowance is added through AddSeams only when udtSetting.SeamAll
' is above zero, after the outline and markings are in place.
Partial Module modCollars

	''' <summary>
	''' Drafts three pieces on three layers: a side panel, a center strip whose length matches the
	''' side panel's curved back edge, and a visor brim mirrored about X=0. The center strip and
	''' brim are then offset with SeparatePieces.
	''' </summary>
	Friend Sub SportHood()

		Dim CfsPt As Double
		Dim CbsPt As Double
		Dim dHoodLength As Double
		Dim dCBandHeight As Double
		Dim P3 As Point2d
		Dim Y0 As Double
		Dim X0 As Double

		X0 = 0.0
		Y0 = 2.0
		dHoodLength = 0.0
		CbsPt = 0.0
		CfsPt = 0.0
		' Used as the X of the back point where the side panel's two curved edges meet, at half
		' the top height.
		dCBandHeight = 1.0


		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)
		' Fills FExtension, which later sets the width of the front extension box for closure
		' codes 3, 4, 5 and 8.
		GetExtensions(FExtension, BExtension)


		ShldNeckPt.X = gdBNeckLength
		ShldNeckPt.Y = 0

		dpP1.X = gdBNeckLength + 0.25
		dpP1.Y = 0

		dpP2.X = gdFNeckLength + gdBNeckLength
		dpP2.Y = -1.25

		' P3 is the front neck point that LocatePtArc returns for the front neck length, starting
		' at the shoulder-neck point; every later front edge is placed from it.
		LocatePtArc(ShldNeckPt, dpP1, dpP2, gdFNeckLength, P3)

		' CfStylePt, the top front corner, lies 1 right of P3 and CollarBandHeight above it.
		CfStylePt.X = P3.X + 1
		CfStylePt.Y = P3.Y + udtSetting.CollarBandHeight

		CbNeckPt.X = ShldNeckPt.X - 1
		CbNeckPt.Y = 0

		' Equals CbNeckPt.X; the center strip reuses it as its half width, so the strip spans
		' -CbsPt to CbsPt.
		CbsPt = gdBNeckLength - 1

		dpP0.X = dCBandHeight
		dpP0.Y = CfStylePt.Y / 2

		dpP1.X = P3.X
		dpP1.Y = CfStylePt.Y / 2

		' At this point LegLength is a straight horizontal distance, P3.X minus dCBandHeight.
		LegLength = LINELENGTH(dpP0, dpP1)

		' Leftover band width after the leg and half of CbsPt, e.g. CollarBandWidth 30, LegLength
		' 10, CbsPt 6 gives 30-10-3 = 17; half of it (8.5) is how far the center strip's side arcs
		' bulge past ±CbsPt.
		CfsPt = udtSetting.CollarBandWidth - LegLength - CbsPt / 2

		'draw Cb neck
		AddLineBP(CbNeckPt, ShldNeckPt)

		FilledRectangleMarking(ShldNeckPt)

		dpP1.X = gdBNeckLength + 0.25
		dpP1.Y = CbNeckPt.Y

		AddArcBP(ShldNeckPt, dpP1, P3)

		dpP0.X = P3.X
		dpP0.Y = Y0

		' Closure codes 3, 4, 5 and 8 get a center-front line through DrawCF and later an
		' extension box; any other code gets a plain line.
		Select Case udtStyle.UClosure
			Case 3, 4, 5, 8
				DrawCF(dpP0, P3)
			Case Else
				AddLineBP(dpP0, P3)
		End Select
		DrawDiamondMarking(P3)

		'draw Cf 
		dpP1.X = CfStylePt.X - 1
		dpP1.Y = CfStylePt.Y / 2

		dpP2.X = P3.X
		dpP2.Y = Y0

		AddArcBP(CfStylePt, dpP1, dpP2)
		FilledCircleMarking(CfStylePt)

		dpP1.X = CfStylePt.X - 0.25
		dpP1.Y = CfStylePt.Y

		dpP2.X = dCBandHeight
		dpP2.Y = CfStylePt.Y / 2

		AddArcBP(CfStylePt, dpP1, dpP2)

		' LegLength is overwritten here with the length of the top arc, replacing the straight leg
		' used for CfsPt above.
		LegLength = LENGTHOFARC(CfStylePt, dpP1, dpP2)

		dpP1.X = CbNeckPt.X
		dpP1.Y = 0.25

		dpP2.X = dCBandHeight
		dpP2.Y = CfStylePt.Y / 2

		AddArcBP(CbNeckPt, dpP1, dpP2)
		RectangleMarking(CbNeckPt)

		' The sum of both curved edges meeting at the back point, so the center strip is as long
		' as the seam it joins.
		dHoodLength = LegLength + LENGTHOFARC(CbNeckPt, dpP1, dpP2)

		' Draws a box FExtension wide to the right of P3, from height Y0 down to P3.Y and back to
		' P3.
		Select Case udtStyle.UClosure
			Case 3, 4, 5, 8
				dpP0.X = P3.X
				dpP0.Y = Y0

				dpP1.X = P3.X + FExtension
				dpP1.Y = Y0

				AddLineBP(dpP0, dpP1)

				dpP0.X = P3.X + FExtension
				dpP0.Y = Y0

				dpP1.X = P3.X + FExtension
				dpP1.Y = P3.Y

				AddLineBP(dpP0, dpP1)

				dpP0.X = P3.X + FExtension
				dpP0.Y = P3.Y

				AddLineBP(dpP0, P3)

		End Select

		dpP1.X = P3.X - 0.5
		dpP1.Y = Y0

		CircleMarking(dpP1)

		''***************************************************************
		''create layer      CENTER HOOD
		''***************************************************************
		gActiveCAD.SetLayer(-1, lyLCollar)
		gActiveCAD.SetColor(-1, colLCollar)

		' The center strip is symmetric about X=0, with straight ends at Y=0 and Y=dHoodLength and
		' side arcs peaking at mid-length.
		dpP0.X = -CbsPt
		dpP0.Y = 0

		dpP1.X = -(CbsPt + (CfsPt / 2))
		dpP1.Y = dHoodLength / 2

		dpP2.X = -CbsPt
		dpP2.Y = dHoodLength

		AddArcBP(dpP0, dpP1, dpP2)
		' Takes the entity just added into glEHandle0 so that only this first arc of the strip is
		' flagged with SetDoNotCopyXData.
		bReturnVal = gActiveCAD.Last(glEHandle0)

		SetDoNotCopyXData(glEHandle0)

		dpP0.X = -CbsPt
		dpP0.Y = dHoodLength

		dpP1.X = CbsPt
		dpP1.Y = dHoodLength

		AddLineBP(dpP0, dpP1)

		FilledCircleMarking(dpP0)
		FilledCircleMarking(dpP1)

		dpP0.X = CbsPt
		dpP0.Y = dHoodLength

		dpP1.X = CbsPt + (CfsPt / 2)
		dpP1.Y = dHoodLength / 2

		dpP2.X = CbsPt
		dpP2.Y = 0

		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = -CbsPt
		dpP0.Y = 0

		dpP1.X = CbsPt
		dpP1.Y = 0

		AddLineBP(dpP0, dpP1)

		RectangleMarking(dpP0)
		RectangleMarking(dpP1)

		dpP0.X = 0
		dpP0.Y = dHoodLength - 1

		dpP1.X = 0
		dpP1.Y = 1

		' The grainline runs down the strip's center line, kept 1 inside each end.
		DrawGrainline(dpP0, dpP1)



		dpP0.X = gdBNeckLength
		dpP0.Y = 5
		gsPieceName = "Sport Hood"
		DrawText(dpP0, lyUCollar)

		dpP0.X = -1
		dpP0.Y = 5
		gsPieceName = "Sport Hood Center"
		DrawText(dpP0, lyLCollar)

		Dim lngCrnLen As Double
		Dim lngCrnHght As Double
		lngCrnLen = 0
		lngCrnHght = 3


		gActiveCAD.SetLayer(-1, lyLtCollar)
		gActiveCAD.SetColor(-1, colLtCollar)

		' Brim size comes from neck circumference: NeckCir 14 gives lngCrnLen 3.5 and an arc
		' target of 5.25, with the direction point at (-5.25, 2.5).
		lngCrnLen = udtMeas.NeckCir / 4

		dpP0.X = 0
		dpP0.Y = 0

		dpP1.X = -0.25
		dpP1.Y = 0

		dpP2.X = -(lngCrnLen + lngCrnLen / 2)
		dpP2.Y = 2.5

		' P0 is the brim tip; both the edge at Y=0 and the edge at Y=-3 end there, so the half
		' brim is closed by two arcs.
		LocatePtArc(dpP0, dpP1, dpP2, lngCrnLen + (lngCrnLen / 2), P0)

		AddArcBP(dpP0, dpP1, P0)
		FilledCircleMarking(P0)

		dpP0.X = 0
		dpP0.Y = -lngCrnHght

		dpP1.X = -0.25
		dpP1.Y = -lngCrnHght

		AddArcBP(dpP0, dpP1, P0)

		'mirror piece
		dpP0.X = 0
		dpP0.Y = 0

		dpP1.X = 0
		dpP1.Y = -lngCrnHght

		' Mirroring about the segment from (0,0) to (0,-3) completes the brim; the same segment is
		' then given markings.
		MirrorPiece(lyLtCollar, dpP0, dpP1)

		DrawMarkings(dpP0, dpP1)
		dpP0.X = 0
		dpP0.Y = (-1)

		gsPieceName = "Visor Brim"
		DrawText(dpP0, lyLtCollar)

		' Seams are added layer by layer only after all three pieces are drawn.
		If udtSetting.SeamAll > 0 Then
			AddSeams(lyUCollar, colUCollar, True)
		End If


		If udtSetting.SeamAll > 0 Then
			AddSeams(lyLCollar, colLCollar, True)
		End If


		If udtSetting.SeamAll > 0 Then
			AddSeams(lyLtCollar, colLtCollar, True)
		End If

		'separate pieces
		dpP0.X = 20
		' The center strip and brim were drafted around the origin, on top of the side panel;
		' SeparatePieces is given each of their layers with its own offset point.
		dpP0.Y = 0
		SeparatePieces(lyLCollar, dpP0)


		dpP0.X = 35
		dpP0.Y = 10
		SeparatePieces(lyLtCollar, dpP0)

	End Sub

	''' <summary>
	''' One-piece hood: a neck line from the origin, a front neck arc, a center front up to TopPt, a
	''' top edge curving down to a back point at (-dExt, TopPt.Y/2), a straight line back to the
	''' origin, and a 1-wide facing box in front.
	''' </summary>
	Friend Sub FittedHood()
		Dim dExt As Double
		Dim FrontPt As Point2d
		Dim TopPt As Point2d
		Dim NeckPt As Point2d
		Dim ExtPt As Point2d
		'create dark layer
		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)

		''***************************************************************
		''Long front panel (fitted hood)
		''***************************************************************

		dpP0.X = gdBNeckLength
		dpP0.Y = NeckPt.Y

		dpP1.X = gdBNeckLength + 0.25
		dpP1.Y = NeckPt.Y

		dpP2.X = gdFNeckLength + gdBNeckLength
		dpP2.Y = -1.25

		LocatePtArc(dpP0, dpP1, dpP2, gdFNeckLength, FrontPt)
		' How far the back point sits left of the origin, e.g. CollarBandWidth 12 and FrontPt.X 9
		' put it at X=-3; if FrontPt.X exceeds CollarBandWidth, dExt is negative and the point
		' falls right of the origin.
		dExt = udtSetting.CollarBandWidth - FrontPt.X
		NeckPt.X = 0
		NeckPt.Y = 0
		TopPt.X = FrontPt.X
		TopPt.Y = FrontPt.Y + udtSetting.CollarBandHeight
		ExtPt.X = gdBNeckLength
		ExtPt.Y = NeckPt.Y

		AddLineBP(NeckPt, ExtPt)
		FilledRectangleMarking(ExtPt)

		dpP0.X = gdBNeckLength
		dpP0.Y = ExtPt.Y

		dpP1.X = gdBNeckLength + 0.25
		dpP1.Y = ExtPt.Y

		AddArcBP(dpP0, dpP1, FrontPt)
		DrawCF(FrontPt, TopPt)
		DrawDiamondMarking(FrontPt)
		dpP0.X = FrontPt.X - 0.5
		dpP0.Y = FrontPt.Y + 2

		CircleMarking(dpP0)


		' The top edge runs straight only to half of FrontPt.X, then the arc below takes it to the
		' back point.
		dpP0.X = FrontPt.X
		dpP0.Y = TopPt.Y
		dpP1.X = FrontPt.X * 0.5
		dpP1.Y = TopPt.Y
		AddLineBP(dpP0, dpP1)

		dpP0.X = FrontPt.X * 0.5
		dpP0.Y = TopPt.Y
		dpP1.X = (FrontPt.X * 0.5) - 0.25
		dpP1.Y = TopPt.Y
		dpP2.X = -dExt
		dpP2.Y = TopPt.Y / 2
		AddArcBP(dpP0, dpP1, dpP2)

		dpP1.X = -dExt
		dpP1.Y = TopPt.Y / 2
		AddLineBP(NeckPt, dpP1)

		' The three lines here draw a box 1 wide to the right of the center front, from TopPt.Y
		' down to FrontPt.Y.
		dpP0.X = FrontPt.X
		dpP0.Y = TopPt.Y
		dpP1.X = FrontPt.X + 1
		dpP1.Y = TopPt.Y
		AddLineBP(dpP0, dpP1)

		dpP0.X = FrontPt.X + 1
		dpP0.Y = TopPt.Y
		dpP1.X = FrontPt.X + 1
		dpP1.Y = FrontPt.Y
		AddLineBP(dpP0, dpP1)

		dpP0.X = FrontPt.X + 1
		dpP0.Y = FrontPt.Y
		AddLineBP(dpP0, FrontPt)

		dpP0.X = 4
		dpP0.Y = TopPt.Y / 2
		gsPieceName = "Fitted Hood"
		DrawText(dpP0, lyUCollar)

		If udtSetting.SeamAll > 0 Then
			AddSeams(lyUCollar, colUCollar, True)
		End If

		''***************************************************************
		''end fitted hood
		''***************************************************************
	End Sub

	''' <summary>
	''' Like FittedHood, but the neck line is 3 longer and the front is shifted 3 right; the back
	''' curve ends at a fixed X of -0.5 and rises from the origin as an arc, not a line.
	''' </summary>
	Friend Sub DrapedHood()
		Dim dExt As Double
		Dim FrontPt As Point2d
		Dim TopPt As Point2d
		Dim NeckPt As Point2d
		Dim ExtPt As Point2d
		'create dark layer
		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)

		''***************************************************************
		''Long front panel (drapedhood)
		''***************************************************************

		dpP0.X = gdBNeckLength + 3
		dpP0.Y = 0

		dpP1.X = gdBNeckLength + 3 + 0.25
		dpP1.Y = 0

		dpP2.X = gdFNeckLength + gdBNeckLength + 3
		dpP2.Y = -1.25

		' The arc points already start 3 right of the back neck length, so FrontPt comes back
		' relative to that shifted start.
		LocatePtArc(dpP0, dpP1, dpP2, gdFNeckLength, FrontPt)
		dExt = udtSetting.CollarBandWidth - FrontPt.X
		NeckPt.X = 0
		NeckPt.Y = 0
		' TopPt is put 3 right of the located point; FrontPt gets the same 3 added further down,
		' so the center front stays vertical.
		TopPt.X = FrontPt.X + 3
		TopPt.Y = FrontPt.Y + udtSetting.CollarBandHeight
		ExtPt.X = gdBNeckLength + 3
		ExtPt.Y = NeckPt.Y


		dpP0.X = 0
		dpP0.Y = 0
		AddLineBP(NeckPt, ExtPt)

		FilledRectangleMarking(ExtPt)

		dpP0.X = gdBNeckLength + 3
		dpP0.Y = 0

		dpP1.X = gdBNeckLength + 3 + 0.25
		dpP1.Y = 0

		dpP2.X = gdFNeckLength + gdBNeckLength + 3
		dpP2.Y = -1.25

		FrontPt.X = FrontPt.X + 3

		' The front neck arc runs from ExtPt through a point 0.25 to its right to the shifted
		' FrontPt.
		AddArcBP(ExtPt, dpP1, FrontPt)
		DrawCF(FrontPt, TopPt)
		DrawDiamondMarking(FrontPt)

		dpP1.X = FrontPt.X / 2
		dpP1.Y = TopPt.Y
		AddLineBP(TopPt, dpP1)

		dpP0.X = (FrontPt.X / 2)
		dpP0.Y = TopPt.Y
		dpP1.X = (FrontPt.X / 2 - 0.25)
		dpP1.Y = TopPt.Y
		' Both back arcs meet at (-0.5, TopPt.Y/2): one comes down from the middle of the top
		' edge, the other rises from the origin.
		dpP2.X = -0.5
		dpP2.Y = TopPt.Y / 2
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = 0
		dpP1.Y = 0.25
		dpP2.X = -0.5
		dpP2.Y = TopPt.Y / 2
		AddArcBP(dpP0, dpP1, dpP2)

		dpP1.X = FrontPt.X + 1
		dpP1.Y = TopPt.Y
		AddLineBP(TopPt, dpP1)

		dpP0.X = FrontPt.X + 1
		dpP0.Y = TopPt.Y
		dpP1.X = FrontPt.X + 1
		dpP1.Y = FrontPt.Y
		AddLineBP(dpP0, dpP1)

		dpP0.X = FrontPt.X + 1
		dpP0.Y = FrontPt.Y
		AddLineBP(dpP0, FrontPt)

		dpP0.X = 4
		dpP0.Y = TopPt.Y / 2
		gsPieceName = "Loose Hood"
		DrawText(dpP0, lyUCollar)

		If udtSetting.SeamAll > 0 Then
			AddSeams(lyUCollar, colUCollar, True)
		End If

		''***************************************************************
		''end Draped hood
		''***************************************************************
	End Sub

	''' <summary>
	''' Draws a placket rectangle 6 tall ending at the Cf measurement, twice FExtension wide, with
	''' markings down its middle.
	''' </summary>
	Friend Sub TabCollar()

		'create dark layer
		gActiveCAD.SetLayer(-1, lyLCollar)
		gActiveCAD.SetColor(-1, colLCollar)

		' FExtension is shared, so this replaces any value set earlier; ButtonWidth 1 gives 1.5, a
		' 3-wide rectangle and a middle line at X=1.5.
		FExtension = udtSetting.ButtonWidth + 0.5

		dpP0.X = 0            'Cb th neck
		dpP0.Y = udtMeas.Cf - 6

		dpP1.X = 0
		dpP1.Y = udtMeas.Cf

		AddLineBP(dpP0, dpP1)

		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)

		dpP0.X = 0            'top ext
		dpP0.Y = udtMeas.Cf - 6

		dpP1.X = FExtension * 2
		dpP1.Y = udtMeas.Cf - 6

		AddLineBP(dpP0, dpP1)

		dpP0.X = 0            'bot ext
		dpP0.Y = udtMeas.Cf

		dpP1.X = FExtension * 2
		dpP1.Y = udtMeas.Cf

		AddLineBP(dpP0, dpP1)

		dpP0.X = FExtension
		dpP0.Y = udtMeas.Cf - 6

		dpP1.X = FExtension
		dpP1.Y = udtMeas.Cf


		' The marked segment is the vertical center at X=FExtension, halfway across the placket.
		DrawMarkings(dpP0, dpP1)

		dpP0.X = FExtension * 2
		dpP0.Y = udtMeas.Cf - 6

		dpP1.X = FExtension * 2
		dpP1.Y = udtMeas.Cf

		AddLineBP(dpP0, dpP1)

		dpP0.X = 0.25
		dpP0.Y = udtMeas.Cf - 3

		gsPieceName = "Tab Placket"
		DrawText(dpP0, lyLCollar)

		If udtSetting.SeamAll > 0 Then
			AddSeams(lyLCollar, colLCollar, False)
		End If

	End Sub

	''' <summary>
	''' Draws a collar band CollarWidth tall from X=0 to the full neck length, then a tie tail past
	''' the center front that closes with a slanted end.
	''' </summary>
	Friend Sub TieCollar()

		''***************************************************************
		''Cage collar or tie collar
		''***************************************************************

		'create dark layer
		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)

		DrawCollarCB(udtSetting.CollarWidth)
		dpP0.X = 0
		dpP0.Y = 0
		dpP1.X = gdBNeckLength + gdFNeckLength
		dpP1.Y = 0

		AddLineBP(dpP0, dpP1)

		dpP0.X = gdBNeckLength + gdFNeckLength
		dpP0.Y = udtSetting.CollarWidth

		dpP1.X = 0
		dpP1.Y = udtSetting.CollarWidth
		AddLineBP(dpP0, dpP1)

		dpP0.X = gdBNeckLength + gdFNeckLength
		dpP0.Y = 0

		DrawDiamondMarking(dpP0)

		dpP0.X = gdBNeckLength + gdFNeckLength
		dpP0.Y = 0.25

		DrawCFText(dpP0)

		dpP0.X = gdBNeckLength + gdFNeckLength - 1
		dpP0.Y = 0

		CircleMarking(dpP0)

		' The top edge runs 20 past the center front and the bottom edge 19.5, so the end line
		' leans 0.5 across the collar width.
		dpP0.X = gdBNeckLength + gdFNeckLength + 20
		dpP0.Y = udtSetting.CollarWidth

		dpP1.X = gdBNeckLength + gdFNeckLength
		dpP1.Y = udtSetting.CollarWidth
		AddLineBP(dpP0, dpP1)

		dpP0.X = gdBNeckLength + gdFNeckLength + 19.5
		dpP0.Y = 0

		dpP1.X = gdBNeckLength + gdFNeckLength
		dpP1.Y = 0
		AddLineBP(dpP0, dpP1)

		dpP0.X = gdBNeckLength + gdFNeckLength + 19.5
		dpP0.Y = 0

		dpP1.X = gdBNeckLength + gdFNeckLength + 20
		dpP1.Y = udtSetting.CollarWidth
		AddLineBP(dpP0, dpP1)

		'piece markings
		dpP0.X = 2
		dpP0.Y = 0

		dpP1.X = 2
		dpP1.Y = udtSetting.CollarWidth

		' A bias grainline near the back end, turned by -gd45Angle.
		DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

		' Shoulder notch at the back neck length along the neck edge.
		dpP0.X = gdBNeckLength
		dpP0.Y = 0
		FilledRectangleMarking(dpP0)

		If udtSetting.SeamAll > 0 Then

			' With seam allowance, markings at X=0 reach SeamAll beyond the top edge and SeamAll
			' below the bottom edge.
			dpP0.X = 0
			dpP0.Y = udtSetting.CollarWidth
			dpP1.X = 0
			dpP1.Y = udtSetting.CollarWidth + udtSetting.SeamAll
			DrawMarkings(dpP0, dpP1)

			dpP0.X = 0
			dpP0.Y = 0
			dpP1.X = 0
			dpP1.Y = -udtSetting.SeamAll
			DrawMarkings(dpP0, dpP1)

			AddSeams(lyUCollar, colUCollar, False)
		End If

		dpP0.X = gdBNeckLength + 1
		dpP0.Y = udtSetting.CollarWidth - 0.5
		gsPieceName = udtStyleText.CollarStyle & " Collar"
		' giBodySideXData is set to 209 only when BClosure is 0; otherwise it keeps whatever value
		' it already had.
		If udtStyle.BClosure = 0 Then
			giBodySideXData = 209
		End If
		DrawText(dpP0, lyUCollar)

		''***************************************************************
		''end collar/cage collar
		''***************************************************************

	End Sub

	''' <summary>
	''' Draws a circular flounce whose inner circumference equals dCircleCir, with an outer circle
	''' dArcWidt farther out and a straight cut line joining the two.
	''' </summary>
	Friend Sub FlounceCollar()
		Dim CirclePt As Point2d
		Dim ArcPt As Point2d

		Dim dCircleCir As Double
		Dim dCircleRad As Double
		Dim dArcWidt As Double
		Dim X As Integer

		'Create collar layer
		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)

		'X is hardcoded in this subroutine
		X = 0

		'dArcWidt is hardcoded
		dArcWidt = udtSetting.CollarWidth + 0.25

		'Get front and back extension
		GetExtensions(FExtension, BExtension)

		' Neck length to cover for each style, e.g. the default case with back neck 3, front neck
		' 4, extensions 1 each and SeamAll 0.5 gives (3+4+1+1)*2+1 = 19.
		Select Case udtStyleText.UStyle
			Case "Sari Blouse One Shoulder", "Kaftan One Shoulder"
				dCircleCir = gdBNeckLength + gdFNeckLength + (udtSetting.SeamAll * 2)
			Case "Criss Cross"
				dCircleCir = gdFNeckLength + (udtSetting.SeamAll * 2) + (FExtension + BExtension)
			Case "Ballet"
				dCircleCir = ((gdFNeckLength + gdBNeckLength + gdFArmTop + gdBArmTop + FExtension + BExtension) * 2) + (udtSetting.SeamAll * 2)
			Case Else
				dCircleCir = ((gdBNeckLength + gdFNeckLength + FExtension + BExtension) * 2) + (udtSetting.SeamAll * 2)
		End Select

		' The divisor is 2π, so the inner radius gives that circumference; 19 becomes a radius of
		' about 3.02.
		dCircleRad = dCircleCir / 6.28318530717958

		CirclePt.X = X
		CirclePt.Y = X

		' AddCircleBP is given the center and a point on the rim, so this first circle has radius
		' dCircleRad + dArcWidt.
		ArcPt.X = X - dCircleRad - dArcWidt
		ArcPt.Y = X

		AddCircleBP(CirclePt, ArcPt)

		bReturnVal = gActiveCAD.Last(glEHandle0)

		SetDoNotCopyXData(glEHandle0)   'Set donotcopyxdata

		' The circles and line after this are drawn in the seam colour.
		gActiveCAD.SetColor(-1, colSeams)


		CirclePt.X = X
		CirclePt.Y = X

		ArcPt.X = X - dCircleRad
		ArcPt.Y = X

		AddCircleBP(CirclePt, ArcPt)

		CirclePt.X = X - dCircleRad
		CirclePt.Y = X

		ArcPt.X = X - dCircleRad - dArcWidt
		ArcPt.Y = X

		' This radial line on the left joins the inner and outer circles as the cut line.
		AddLineBP(CirclePt, ArcPt)
		' The allowance circle lies only outside the outer edge; the inner circle gets no offset
		' here.
		If udtSetting.SeamAll > 0 Then
			CirclePt.X = 0
			CirclePt.Y = 0

			ArcPt.X = -dCircleRad - (dArcWidt + udtSetting.SeamAll)
			ArcPt.Y = 0

			AddCircleBP(CirclePt, ArcPt)
		End If


		CirclePt.X = X
		CirclePt.Y = X

		'this code is referred from earlier ballet collar code which is why some of
		'it is redundant, some need not be in order (for eg pic 2 of ballet)
		'But i have left them in tact since they somehow work.

		gsPieceName = udtStyleText.CollarStyle & " Collar"

		DrawText(CirclePt, lyUCollar)

		''***************************************************************
		''end Flounce collar
		''***************************************************************

	End Sub

	''' <summary>
	''' Draws a straight-backed collar whose front neck edge follows an arc to a computed
	''' center-front point, with the top edge running to a style point beside it.
	''' </summary>
	Friend Sub ItalianCollar()
		''***************************************************************
		''Italian or kimono/asian collar
		''***************************************************************

		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)

		' This X only sets the direction for LinePt below: 8 past the shoulder-neck point for
		' "Wrap Dress", otherwise two thirds of the front neck length past it.
		If udtStyleText.UStyle = "Wrap Dress" Then
			CfNeckPt.X = gdBNeckLength + 8
		Else
			CfNeckPt.X = gdBNeckLength + (gdFNeckLength * 0.67)
		End If

		CfNeckPt.Y = 0


		ShldNeckPt.X = gdBNeckLength
		ShldNeckPt.Y = 0

		DrawCollarCB(udtSetting.CollarWidth)


		dpP0.X = 0
		dpP0.Y = 0
		AddLineBP(dpP0, ShldNeckPt)

		dAngle = INCHtoRAD(ShldNeckPt, CfNeckPt, 1)
		' CfNeckPt is replaced by the point LinePt places gdFNeckLength - 0.125 from ShldNeckPt,
		' using -dAngle.
		LinePt(ShldNeckPt, CfNeckPt, gdFNeckLength - 0.125, -dAngle, CfNeckPt)

		dpP1.X = ShldNeckPt.X + 0.25
		dpP1.Y = ShldNeckPt.Y

		AddArcBP(ShldNeckPt, dpP1, CfNeckPt)      'draw front neck curve

		P1.X = CfNeckPt.X + (udtSetting.CollarSpread / 2)
		P1.Y = udtSetting.CollarWidth

		dpP0.X = 0
		dpP0.Y = udtSetting.CollarWidth

		dpP1.X = 0.25
		dpP1.Y = udtSetting.CollarWidth

		' FindInt intersects the top edge with the line from CfNeckPt toward P1, which sits half
		' the CollarSpread to the right; only its Y is kept, since X is then set 2 right of
		' CfNeckPt.
		FindInt(dpP0, dpP1, CfNeckPt, P1, CfStylePt)  'solve for style line intersection

		CfStylePt.X = CfNeckPt.X + (1 * 2)
		AddLineBP(CfNeckPt, CfStylePt)

		dpP0.X = 0
		dpP0.Y = udtSetting.CollarWidth
		AddLineBP(dpP0, CfStylePt)

		FilledRectangleMarking(ShldNeckPt)

		''***************************************************************
		''end kimono collar
		''***************************************************************

		If udtSetting.SeamAll > 0 Then
			AddSeams(lyUCollar, colUCollar, True)
		End If

		dpP0.X = 1
		dpP0.Y = udtSetting.CollarWidth - 0.5
		gsPieceName = udtStyleText.CollarStyle & " Collar"
		If udtStyle.BClosure = 0 Then
			giBodySideXData = 209
		End If
		DrawText(dpP0, lyUCollar)

	End Sub

	''' <summary>
	''' Draws a rectangle dLength long and dWidth tall, with a marked line across it at CollarWidth.
	''' </summary>
	Friend Sub RuffleCollar()

		Dim dWidth As Double
		Dim dLength As Double

		gActiveCAD.SetLayer(-1, lyUCollar)
		gActiveCAD.SetColor(-1, colUCollar)

		' Back neck 3 and front neck 4 give 21 in the default case with no closures, or 10.5 when
		' both closures are set; "19th Mid Gown 1" uses a fixed width of 2 while its marking stays
		' at CollarWidth.
		Select Case udtStyleText.UStyle
			Case "Sari Blouse One Shoulder", "Kaftan One Shoulder"
				dLength = (gdBNeckLength + gdFNeckLength) * 2

				dWidth = udtSetting.CollarWidth * 2
			Case "19th Mid Gown 1"
				dWidth = 2

				dLength = ((gdBNeckLength + gdFNeckLength) * 3) / 2
			Case "Criss Cross"
				dLength = gdFNeckLength * 2

				dWidth = udtSetting.CollarWidth * 2
			Case Else

				If (udtStyle.UClosure > 0) And (udtStyle.BClosure > 0) Then
					dLength = ((gdFNeckLength + gdBNeckLength)) * 1.5

				Else
					dLength = (gdBNeckLength + gdFNeckLength) * 3
				End If

				dWidth = udtSetting.CollarWidth * 2
		End Select

		dpP0.X = 0
		dpP0.Y = 0

		dpP1.X = 0
		dpP1.Y = dWidth

		AddLineBP(dpP0, dpP1)
		bReturnVal = gActiveCAD.Last(glEHandle0)
		SetDoNotCopyXData(glEHandle0)

		dpP0.X = 0
		dpP0.Y = 0

		dpP1.X = dLength
		dpP1.Y = 0

		AddLineBP(dpP0, dpP1)

		dpP0.X = dLength
		dpP0.Y = 0

		dpP1.X = dLength
		dpP1.Y = dWidth

		AddLineBP(dpP0, dpP1)

		dpP1.X = dLength
		dpP1.Y = dWidth

		dpP0.X = 0
		dpP0.Y = dWidth

		AddLineBP(dpP0, dpP1)

		dpP1.X = dLength
		dpP1.Y = udtSetting.CollarWidth

		dpP0.X = 0
		dpP0.Y = udtSetting.CollarWidth

		DrawMarkings(dpP0, dpP1)

		dpP0.X = gdBNeckLength + 3
		dpP0.Y = udtSetting.CollarWidth
		gsPieceName = "Ruffle Collar"
		DrawText(dpP0, lyUCollar)

		If udtSetting.SeamAll > 0 Then
			AddSeams(lyUCollar, colUCollar, False)
		End If

		' For these gown styles the finished piece, seams included, is rotated 90 degrees about
		' the origin.
		Select Case udtStyleText.UStyle
			Case "16th Late Gown", "19th Mid Gown 1", "19th Early Gown", "19th Mid Gown 2"
				dpP0.X = 0
				dpP0.Y = 0

				RotatePieces(lyUCollar, dpP0, 90)
		End Select

	End Sub

End Module
