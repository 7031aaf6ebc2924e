' Drafts flat skirt pattern pieces on the active CAD drawing: a pleated back panel, a circle
' skirt, a handkerchief skirt and a tiered chevron front. Each routine first selects a layer and
' colour. It then works out its key sizes from the shared measurement, setting and style records
' and draws the outline with AddLineBP and AddArcBP. Points are passed through the shared scratch
' variables dpP0, dpP1 and dpP2, so each step sets both X and Y before it draws. Seam allowance is
' added through AddSeams only when SeamAll is above zero, and only after the outline exists; the
' piece label is written last.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math
Imports DevExpress.XtraEditors
Partial Module modSkirtStyles
#Region "Skirts"
	
	
	
	''' <summary>
	''' Draws a rectangle KickPleatHeight tall whose right edge sits BTorsoDartPosition inside
	''' gdBodyWidth. Its width is two BTorsoDartPosition margins plus five pleat widths, so
	''' BTorsoDartPosition 3 and PleatWidth 2 give a width of 6 + 10 = 16. Each pleat is a centre
	''' line with a dart leg half a pleat width to either side.
	''' </summary>
	Friend Sub BackInsetPanelBtns()
		gActiveCAD.SetLayer(-1, lyYBack)
		gActiveCAD.SetColor(-1, colYBack)
		Dim PanelWidth As Double
		Dim NumPleats As Integer
		Dim TotPleatWidth As Double
		Dim PleatHt As Double
		Dim DartPt2 As Point2d
		
		' The count of five matches the five pleat centres drawn below: the panel centre, plus one
		' third and two thirds of the half width on each side of it.
		NumPleats = 5
		TotPleatWidth = udtSetting.PleatWidth
		
		PleatHt = udtSetting.KickPleatHeight
		With udtSetting
			PanelWidth = (.BTorsoDartPosition * 2) + (NumPleats * TotPleatWidth)
		End With
		
		' DartPt1 is the right edge, DartPt2 the centre and BDartPt1 the left edge, all at pleat
		' height. DartPt1 and BDartPt1 are not local, so they keep these values after the routine
		' returns.
		DartPt1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
		DartPt1.Y = PleatHt
		DartPt2.X = DartPt1.X - (PanelWidth / 2)
		DartPt2.Y = PleatHt
		BDartPt1.X = DartPt1.X - PanelWidth
		BDartPt1.Y = PleatHt
		
		' The right side, top and left side are drawn as plain lines; the bottom edge between the
		' two sides is drawn separately as the hemline.
		dpP1.X = DartPt1.X
		dpP1.Y = 0.0#
		AddLineBP(DartPt1, dpP1)
		AddLineBP(DartPt1, BDartPt1)
		dpP1.X = BDartPt1.X
		dpP1.Y = 0.0#
		AddLineBP(BDartPt1, dpP1)
		
		dpP0.X = DartPt1.X
		dpP0.Y = 0.0#
		dpP1.X = BDartPt1.X
		dpP1.Y = 0.0#
		DrawHemline(dpP0, dpP1)
		
		dpP1.X = DartPt2.X
		dpP1.Y = 0.0#
		DrawPleatCenter(DartPt2, dpP1)
		
		dpP0.X = DartPt2.X + (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		
		dpP0.X = DartPt2.X - (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		'1
		'1
		dpP0.X = DartPt1.X
		' LegLength is the distance from the right edge to the centre, which is half the panel
		' width. Pleat centres are spaced by a third of it; with a width of 16, LegLength is 8 and
		' the right-hand centres fall about 2.67 and 5.33 right of DartPt2.
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X
		dpP1.Y = DartPt1.Y
		LegLength = LINELENGTH(dpP0, dpP1)
		
		dpP0.X = DartPt2.X + (LegLength / 3)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + (LegLength / 3)
		dpP1.Y = 0.0#
		DrawPleatCenter(dpP0, dpP1)
		
		dpP0.X = DartPt2.X + (LegLength / 3) - (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + (LegLength / 3) - (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		
		dpP0.X = DartPt2.X + (LegLength / 3) + (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + (LegLength / 3) + (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		'2
		'2
		dpP0.X = DartPt2.X + ((LegLength / 3) * 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + ((LegLength / 3) * 2)
		dpP1.Y = 0.0#
		DrawPleatCenter(dpP0, dpP1)
		
		dpP0.X = DartPt2.X + ((LegLength / 3) * 2) - (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + ((LegLength / 3) * 2) - (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		
		dpP0.X = DartPt2.X + ((LegLength / 3) * 2) + (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X + ((LegLength / 3) * 2) + (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		'3
		'3
		dpP0.X = BDartPt1.X
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X
		dpP1.Y = DartPt1.Y
		' LegLength is measured again from the left edge for the left half. The panel is
		' symmetric, so it comes out equal to the right half.
		LegLength = LINELENGTH(dpP0, dpP1)
		
		dpP0.X = DartPt2.X - (LegLength / 3)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - (LegLength / 3)
		dpP1.Y = 0.0#
		DrawPleatCenter(dpP0, dpP1)
		
		dpP0.X = DartPt2.X - (LegLength / 3) - (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - (LegLength / 3) - (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		
		dpP0.X = DartPt2.X - (LegLength / 3) + (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - (LegLength / 3) + (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		'4
		'4
		dpP0.X = DartPt2.X - ((LegLength / 3) * 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - ((LegLength / 3) * 2)
		dpP1.Y = 0.0#
		DrawPleatCenter(dpP0, dpP1)
		
		dpP0.X = DartPt2.X - ((LegLength / 3) * 2) - (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - ((LegLength / 3) * 2) - (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		
		dpP0.X = DartPt2.X - ((LegLength / 3) * 2) + (TotPleatWidth / 2)
		dpP0.Y = DartPt1.Y
		dpP1.X = DartPt2.X - ((LegLength / 3) * 2) + (TotPleatWidth / 2)
		dpP1.Y = 0.0#
		DrawDartLeg(dpP0, dpP1)
		'5
		'5
		
		If udtSetting.SeamAll > 0 Then
			' The hem allowance is a box under the bottom edge, reaching SeamAll past each side
			' and HemWidth down. AddSeams then adds the remaining allowance, with False as its
			' flag.
			dpP0.X = DartPt1.X + udtSetting.SeamAll
			dpP0.Y = 0.0#
			dpP1.X = DartPt1.X + udtSetting.SeamAll
			dpP1.Y = -udtSetting.HemWidth
			DrawHemlineSeam(dpP0, dpP1)
			dpP0.X = BDartPt1.X - udtSetting.SeamAll
			dpP0.Y = 0.0#
			dpP1.X = BDartPt1.X - udtSetting.SeamAll
			dpP1.Y = -udtSetting.HemWidth
			DrawHemlineSeam(dpP0, dpP1)
			dpP0.X = DartPt1.X + udtSetting.SeamAll
			dpP0.Y = -udtSetting.HemWidth
			dpP1.X = BDartPt1.X - udtSetting.SeamAll
			dpP1.Y = -udtSetting.HemWidth
			DrawHemlineSeam(dpP0, dpP1)
			AddSeams(lyYBack, colYBack, False)
		End If
		
		' The label sits 2 units inside the top-left corner. SeparatePieces is then called on the
		' back layer with the fixed point (-15, -2).
		dpP0.X = BDartPt1.X + 2
		dpP0.Y = BDartPt1.Y - 2
		gsPieceName = "Pleated Panel"
		DrawText(dpP0, lyYBack)
		dpP0.X = -15
		dpP0.Y = -2
		SeparatePieces(lyYBack, dpP0)
	End Sub
	
	''' <summary>
	''' Draws one half-circle piece: a waist arc of radius dRadius centred on (0, lH), and a
	''' concentric hem arc of radius dRadius + lH. The waist arc of this half piece is pi times
	''' dRadius long, which is half the circumference the radius was built from. A circumference
	''' with no matching style or length case leaves both values at zero.
	''' </summary>
	Friend Sub CircleSkirt()
		
        ' lH is an Integer, so each length assigned to it is rounded to a whole number under the
        ' loose conversion rules. A FinLength of 24.5 becomes 24 because ties round to even.
        Dim lH As Integer
        Dim dRadius As Double
        Dim dWidth As Double
        Dim lCF As Integer

        gActiveCAD.SetLayer(-1, lyLFront)
        gActiveCAD.SetColor(-1, colLFront)

        ' GetExtensions fills FExtension, and the closure cases below use it as the height of the
        ' closure extension above the right side edge.
        GetExtensions(FExtension, BExtension)

        Select Case giGarmentType
            Case gtDress
                lCF = udtStyle.UClosure
                Select Case udtStyle.ULength
                    Case 1
                        ' The front and back stitched waist lengths are doubled to give the full
                        ' circumference. The formula then simplifies to circumference / (2 pi): 15
                        ' + 15 = 30, doubled is 60, giving a radius of about 9.55.
                        dWidth = gdFStWaistLen + gdBStWaistLen
                        dWidth = dWidth * 2
                        dRadius = (dWidth / 2) / (2 * PI) * 2
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                ' For a yoke, the skirt length is reduced by HipDepth less
                                ' RaiseWaist, because the yoke covers that depth above the circle.
                                lH = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case "Circle"
                                lH = udtSetting.FinLength
                        End Select
                    Case 2
                        dRadius = (udtMeas.WaistCir + udtSetting.WaistEase) / (2 * PI)
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                lH = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                            Case "Circle"
                                lH = udtSetting.FinLength
                        End Select
                    Case 3
                        dRadius = ((gdEmpireFWaistLength + gdEmpireBWaistLength) * 2) / (2 * PI)
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                lH = udtSetting.FinLength - udtSetting.HipDepth
                            Case Else
                                lH = udtSetting.FinLength + udtSetting.RaiseWaist
                        End Select
                    Case 4
                        ' WaistFit 2 builds the radius from the doubled stitched waist lengths;
                        ' every other value uses hip circumference plus ease.
                        Select Case udtStyle.WaistFit
                            Case 2
                                dRadius = (gdFStWaistLen + gdBStWaistLen) * 2 / (2 * PI)
                            Case Else
                                dRadius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * PI)
                        End Select
                        lH = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                End Select
            Case gtSkirt
                lCF = udtStyle.LClosure
                Select Case udtStyleText.LStyle
                    Case "Circle"
                        Select Case udtStyle.LWaist
                            ' Waist options 1, 3 and 6 size the waist from the hip. They also
                            ' overwrite the shared gdFWaistLength and gdBWaistLength with a
                            ' quarter of it; for example, hip 38 + ease 2 gives a radius of about
                            ' 6.37 and quarter lengths of 10.
                            Case 1, 3, 6
                                dRadius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * PI)
                                gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                gdBWaistLength = gdFWaistLength
                            Case Else
                                ' Multiplying by 2 and dividing by 2 cancel, so the radius is
                                ' LowWaist plus ease over 2 pi.
                                dRadius = (udtSetting.LowWaist + udtSetting.WaistEase) / (2 * PI) * 2 / 2
                                gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                gdBWaistLength = gdFWaistLength
                        End Select
                        lH = udtSetting.FinLength
                    Case "Yoked"
                        dRadius = (udtMeas.HipCir + udtSetting.HipEase) / (2 * PI)
                        lH = udtSetting.FinLength - udtSetting.FYokeDepth
                End Select
        End Select

        ' The three points run from the left end of the waist, through its lowest point, to the
        ' right end, which gives a half circle centred on (0, lH).
        dpP0.X = -dRadius
        dpP0.Y = lH
        dpP1.X = 0.0#
        dpP1.Y = lH - dRadius
        dpP2.X = dRadius
        dpP2.Y = lH
        AddArcBP(dpP0, dpP1, dpP2)

        ' lCF closure codes 3, 4, 8 and 12 put the right side on the fold and add an extension box
        ' FExtension high. Code 5 offsets the box by 1 and adds a second fold line at FExtension.
        ' Any other code draws both sides as plain seams.
        Select Case lCF
            Case 3, 4, 8, 12 'on Fold
                dpP0.X = -dRadius
                dpP0.Y = lH
                dpP1.X = -(dRadius + lH)
                dpP1.Y = lH
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH
                dpP1.X = dRadius + lH
                dpP1.Y = lH
                DrawCF(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH + FExtension
                dpP1.X = lH + dRadius
                dpP1.Y = lH + FExtension
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH
                dpP1.X = dRadius
                dpP1.Y = lH + FExtension
                AddLineBP(dpP0, dpP1)
                dpP0.X = lH + dRadius
                dpP0.Y = lH + FExtension
                dpP1.X = lH + dRadius
                dpP1.Y = lH
                AddLineBP(dpP0, dpP1)
            Case 5 'Off Set
                dpP0.X = -dRadius
                dpP0.Y = lH
                dpP1.X = -(dRadius + lH)
                dpP1.Y = lH
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH
                dpP1.X = dRadius + lH
                dpP1.Y = lH
                DrawCF(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH + FExtension + 1
                dpP1.X = lH + dRadius
                dpP1.Y = lH + FExtension + 1
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH
                dpP1.X = dRadius
                dpP1.Y = lH + FExtension + 1
                AddLineBP(dpP0, dpP1)
                dpP0.X = lH + dRadius
                dpP0.Y = lH + FExtension + 1
                dpP1.X = lH + dRadius
                dpP1.Y = lH
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH + FExtension
                dpP1.X = dRadius + lH
                dpP1.Y = lH + FExtension
                DrawCF(dpP0, dpP1)
            Case Else
                dpP0.X = -dRadius
                dpP0.Y = lH
                dpP1.X = -(dRadius + lH)
                dpP1.Y = lH
                AddLineBP(dpP0, dpP1)
                dpP0.X = dRadius
                dpP0.Y = lH
                dpP1.X = dRadius + lH
                dpP1.Y = lH
                AddLineBP(dpP0, dpP1)
        End Select
        ' The hem arc passes through (0, -dRadius), which is dRadius + lH from the centre (0, lH),
        ' so it is concentric with the waist. A radius of 6.37 and a length of 24 give a hem
        ' radius of 30.37.
        dpP0.X = -(dRadius + lH)
        dpP0.Y = lH
        dpP1.X = 0.0#
        dpP1.Y = -dRadius
        dpP2.X = lH + dRadius
        dpP2.Y = lH
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = 5
        dpP0.Y = lH - 10
        gsPieceName = "Skirt Front/Back"
        giBodySideXData = 209
        DrawStyleText(dpP0, lyLFront)
        ' AddSeams is passed True here, unlike the pleated panel.
        If udtSetting.SeamAll > 0 Then
            AddSeams(lyLFront, colLFront, True)
        End If
        ' Only yoked styles call SeparatePieces, passing the point FinLength below the origin.
        If udtStyleText.LStyle = "Yoked" Then
            dpP0.X = 0.0#
            dpP0.Y = -udtSetting.FinLength
            SeparatePieces(lyLFront, dpP0)
        End If
		
	End Sub
	
	''' <summary>
	''' Draws a square piece with a quarter-circle waist cut from one corner. The arc has radius
	''' dWidth about the origin, and the square sides run out to dWidth + dHeight. Any exception is
	''' reported through GeneralError with this method's name instead of propagating.
	''' </summary>
	Friend Sub HandkerchiefSkirt()
        Dim dWidth, dHeight As Double
        Dim dWaistSize As Double
        Dim lCF As Integer

        Try
            gActiveCAD.SetLayer(-1, lyLFront)
            gActiveCAD.SetColor(-1, colLFront)

            GetExtensions(FExtension, BExtension)

            Select Case giGarmentType
                Case gtDress
                    lCF = udtStyle.UClosure
                    Select Case udtStyle.ULength
                        Case 1
                            dWaistSize = gdFStWaistLen + gdBStWaistLen
                            dWaistSize = dWaistSize * 2
                            ' This radius is circumference / pi, so the quarter arc (pi times
                            ' dWidth / 2) is half the circumference. A circumference of 30 gives a
                            ' radius of about 9.55 and an arc of 15.
                            dWidth = dWaistSize / (2 * PI) * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    dHeight = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                                Case "Handkerchief"
                                    dHeight = udtSetting.FinLength
                            End Select
                        Case 2
                            dWidth = (udtMeas.WaistCir + udtSetting.WaistEase) / (2 * PI) * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    dHeight = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                                Case "Handkerchief"
                                    dHeight = udtSetting.FinLength
                            End Select
                        Case 3
                            ' This case reads the shared gdFWaistLength and gdBWaistLength, so
                            ' they must already hold values when it runs.
                            dWidth = (gdFWaistLength + gdBWaistLength) * 2 / (2 * PI) * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    dHeight = udtSetting.FinLength - udtSetting.HipDepth
                                Case "Handkerchief"
                                    dHeight = udtSetting.FinLength + udtSetting.RaiseWaist
                            End Select
                        Case 4
                            Select Case udtStyle.WaistFit
                                Case 2
                                    ' This case has no final doubling, so the radius is
                                    ' circumference / (2 pi), unlike the other cases.
                                    dWidth = (gdFStWaistLen + gdBStWaistLen) * 2 / (2 * PI)
                                Case Else
                                    dWidth = (udtMeas.HipCir + udtSetting.HipEase) / (2 * PI)
                            End Select
                            dHeight = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                    End Select

                Case gtTop, gtJacket
                    ' Tops read the upper closure code and jackets read the general closure code;
                    ' both size the waist from waist circumference plus ease.
                    If giGarmentType = gtTop Then
                        lCF = udtStyle.UClosure
                    Else
                        lCF = udtStyle.Closure
                    End If
                    dWidth = (udtMeas.WaistCir + udtSetting.WaistEase) / (2 * PI) * 2
                    dHeight = udtSetting.FinLength

                Case gtSkirt
                    lCF = udtStyle.LClosure
                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            dWidth = (udtMeas.HipCir + udtSetting.HipEase) / (2 * PI) * 2
                            dHeight = udtSetting.FinLength - udtSetting.FYokeDepth
                        Case "Handkerchief"
                            Select Case udtStyle.LWaist
                                Case 1, 3, 6
                                    dWidth = (udtMeas.HipCir + udtSetting.HipEase) / (2 * PI) * 2
                                    gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                    gdBWaistLength = gdFWaistLength
                                Case Else
                                    dWidth = (udtSetting.LowWaist + udtSetting.WaistEase) / (2 * PI) * 2
                                    gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                    gdBWaistLength = gdFWaistLength
                            End Select
                            dHeight = udtSetting.FinLength
                    End Select
            End Select

            ' The closure edge runs along the x axis from the end of the arc to the corner of the
            ' square, and the same closure codes choose fold, offset or plain seam as in
            ' CircleSkirt.
            Select Case lCF
                Case 3, 4, 8, 12 'on Fold
                    dpP0.X = dWidth
                    dpP0.Y = 0.0#
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = 0.0#
                    DrawCF(dpP0, dpP1)
                    dpP0.X = dWidth
                    dpP0.Y = FExtension
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = FExtension
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = dWidth
                    dpP0.Y = FExtension
                    dpP1.X = dWidth
                    dpP1.Y = 0.0#
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = dWidth + dHeight
                    dpP0.Y = FExtension
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = 0.0#
                    AddLineBP(dpP0, dpP1)
                Case 5 'Off Set
                    dpP0.X = dWidth
                    dpP0.Y = 0.0#
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = 0.0#
                    DrawCF(dpP0, dpP1)
                    dpP0.X = dWidth
                    dpP0.Y = FExtension + 1
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = FExtension + 1
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = dWidth
                    dpP0.Y = FExtension + 1
                    dpP1.X = dWidth
                    dpP1.Y = 0.0#
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = dWidth + dHeight
                    dpP0.Y = FExtension + 1
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = 0.0#
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = dWidth
                    dpP0.Y = FExtension
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = FExtension
                    DrawCF(dpP0, dpP1)
                Case Else
                    dpP0.X = dWidth
                    dpP0.Y = 0.0#
                    dpP1.X = dWidth + dHeight
                    dpP1.Y = 0.0#
                    AddLineBP(dpP0, dpP1)
            End Select

            dpP0.X = 0.0#
            dpP0.Y = 0.0#
            dpP1.X = 0.0#
            dpP1.Y = -dWidth
            dpP2.X = dWidth
            dpP2.Y = 0.0#
            ' LinePt steps dWidth from the origin at gd45Angle to find P0. P0 is then used as the
            ' middle point of the three-point arc from (0, -dWidth) to (dWidth, 0).
            LinePt(dpP0, dpP1, dWidth, gd45Angle, P0)
            AddArcBP(dpP1, P0, dpP2)
            If udtStyleText.LStyle = "Yoked" Then
                ' Yoked styles get a filled marker at half the arc length. The shared LegLength is
                ' overwritten for this.
                LegLength = LENGTHOFARC(dpP1, P0, dpP2)
                LocatePtArc(dpP1, P0, dpP2, LegLength / 2, dpP0)
                FilledRectangleMarking(dpP0)
            End If
            ' The left edge, the bottom edge and the right edge close the square back to the
            ' closure edge.
            dpP0.X = 0.0#
            dpP0.Y = -dWidth
            dpP1.X = 0.0#
            dpP1.Y = -(dWidth + dHeight)
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0.0#
            dpP0.Y = -(dWidth + dHeight)
            dpP1.X = dWidth + dHeight
            dpP1.Y = -(dWidth + dHeight)
            AddLineBP(dpP0, dpP1)
            dpP0.X = dWidth + dHeight
            dpP0.Y = -(dWidth + dHeight)
            dpP1.X = dWidth + dHeight
            dpP1.Y = 0.0#
            AddLineBP(dpP0, dpP1)
            ' Last fetches the handle of the most recent entity, the right edge, and the
            ' three-copy count is stored on that entity.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetNumCopiesXData(glEHandle0, 3)
            If udtSetting.SeamAll > 0 Then
                AddSeams(lyLFront, colLFront, True)
            End If
            ' The label is placed at (dWidth, -dWidth), just off the arc.
            dpP0.X = dWidth
            dpP0.Y = -dWidth
            gsPieceName = "Handkerchief Skirt"
            DrawStyleText(dpP0, lyLFront)

        Catch ex As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try

	End Sub
	
	''' <summary>
	''' Draws a four-sided tier piece whose centre-front waist sits 4 units below the side waist,
	''' which gives the V slope. NumTiers picks the divisor for the tier hem height, the copy count
	''' stored on the top edge and the cut label. ChevronSkirtBack runs afterwards while the shared
	''' front points still hold these values.
	''' </summary>
	Friend Sub ChevronSkirtFront()
		Dim pTier2Hem As Point2d
		Dim pSideTier2Hem As Point2d
		Dim pSideHem As Point2d
		
		gActiveCAD.SetLayer(-1, lyLFront)
		gActiveCAD.SetColor(-1, colLFront)
		
		GetHip(FHip, BHip)
		CfWaistPt.X = 0.0#
		' FinLength 30 and LYokeDepth 6 put the side waist at Y 24 and the centre-front waist at
		' 20.
		CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
		FSideWaist.X = -FHip
		FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth
		Select Case udtStyle.NumTiers
			Case 1
				CfHem.X = 0.0#
				CfHem.Y = FSideWaist.Y - 4
				pTier2Hem.X = 0.0#
				' The tier hem is the side waist height divided by 1.5, 1.335 or 1.25 depending on
				' NumTiers. For one tier with a side waist of 24, the side hem is at 16 and the
				' centre-front hem at 12, so both ends are 8 tall. A NumTiers outside 1 to 3
				' leaves both hem points at the origin.
				pTier2Hem.Y = (FSideWaist.Y / 1.5) - 4
				pSideHem.X = -FHip
				pSideHem.Y = FSideWaist.Y
				pSideTier2Hem.X = -FHip
				pSideTier2Hem.Y = FSideWaist.Y / 1.5
			Case 2
				CfHem.X = 0.0#
				CfHem.Y = FSideWaist.Y - 4
				pTier2Hem.X = 0.0#
				pTier2Hem.Y = (FSideWaist.Y / 1.335) - 4
				pSideHem.X = -FHip
				pSideHem.Y = FSideWaist.Y
				pSideTier2Hem.X = -FHip
				pSideTier2Hem.Y = FSideWaist.Y / 1.335
			Case 3
				CfHem.X = 0.0#
				CfHem.Y = FSideWaist.Y - 4
				pTier2Hem.X = 0.0#
				pTier2Hem.Y = (FSideWaist.Y / 1.25) - 4
				pSideHem.X = -FHip
				pSideHem.Y = FSideWaist.Y
				pSideTier2Hem.X = -FHip
				pSideTier2Hem.Y = FSideWaist.Y / 1.25
		End Select
		' Closure codes 1 and 6 draw the centre front as a fold and tag that line with mirror-line
		' data. Any other code draws it as a plain seam line.
		Select Case udtStyle.LClosure
			Case 1, 6
				DrawCF(CfWaistPt, pTier2Hem)
				bReturnVal = gActiveCAD.Last(glEHandle0)
				SetMirrorLineXData(glEHandle0)
			Case Else
				'On Seam
				AddLineBP(CfWaistPt, pTier2Hem)
		End Select
		' The copy count of 2, 3 or 4 is stored on this top edge, since it is the last entity
		' created when Last is called.
		AddLineBP(FSideWaist, CfWaistPt)
		Select Case udtStyle.NumTiers
			Case 1
				bReturnVal = gActiveCAD.Last(glEHandle0)
				SetNumCopiesXData(glEHandle0, 2)
			Case 2
				bReturnVal = gActiveCAD.Last(glEHandle0)
				SetNumCopiesXData(glEHandle0, 3)
			Case 3
				bReturnVal = gActiveCAD.Last(glEHandle0)
				SetNumCopiesXData(glEHandle0, 4)
		End Select
		AddLineBP(FSideWaist, pSideTier2Hem)
		AddLineBP(pTier2Hem, pSideTier2Hem)
		If udtSetting.SeamAll > 0 Then
			AddSeams(lyLFront, colLFront, False)
		End If
		' The piece name goes just left of centre front near the waist, and the cut instruction
		' goes 2 units below it.
		dpP0.X = -3
		dpP0.Y = CfWaistPt.Y - 0.25
		gsPieceName = "Skirt Front"
		DrawText(dpP0, lyLFront)
		dpP0.Y = dpP0.Y - 2
		Select Case udtStyle.NumTiers
			Case 1
				Select Case udtStyle.LClosure
					Case 1, 6
						gsPieceName = "Cut Three On Fold"
					Case Else
						gsPieceName = "Cut Three"
				End Select
			Case 2
				Select Case udtStyle.LClosure
					Case 1, 6
						gsPieceName = "Cut Four On Fold"
					Case Else
						gsPieceName = "Cut Four"
				End Select
			Case 3
				Select Case udtStyle.LClosure
					Case 1, 6
						gsPieceName = "Cut Five On Fold"
					Case Else
						gsPieceName = "Cut Five"
				End Select
		End Select
		DrawTextToAngle(dpP0, 0.0#)
		' The back piece is drawn right after the front.
		ChevronSkirtBack()

	End Sub
#End Region
End Module
