' Draws pant cuffs, high waistbands and flared hemlines by computing points from the corners
' passed in and from udtSetting widths, then handing segments to AddLineBP, DrawHemline,
' DrawHemlineCurve, DrawDartLeg and DrawMarkings. Every routine writes into module-level scratch
' points (P0, P1, P2, dpP0, dpP1, Int1, DartPt1) and DartAngle, so whatever one call leaves there
' is overwritten by the next. The two cuff routines choose pant or sleeve cuff width from
' giGarmentType. The high-waist routines extend both top corners by a fixed 2.5 and run a
' three-leg dart to the joined top edge. The flared hemline routines offset the side seam by
' SeamAll, and the back routine also branches on closure and style.
Option Strict Off
Option Explicit On

Partial Module modPantLengths
	
	
	Friend Sub ZipperOverlap(ByRef LeftTop As Point2d, ByRef LeftBot As Point2d, ByRef RightTop As Point2d, ByRef RightBot As Point2d)

        Try
            Dim OverLap As Double

            ' Only gtPants takes the pant cuff width; any other garment type falls through to the
            ' sleeve cuff width.
            If giGarmentType = gtPants Then
                OverLap = udtSetting.PantCuffWidth
            Else
                OverLap = udtSetting.SleeveCuffWidth
            End If

            ' P0 lies OverLap along the seam from LeftBot, and dpP1 lies OverLap to the left on
            ' the same Y. LinePt gets twice the angle between them and places P1 at distance
            ' OverLap from LeftBot.
            Call Locate(LeftBot, LeftTop, OverLap, P0)
			dpP1.X = LeftBot.X - OverLap
			dpP1.Y = LeftBot.Y
			DartAngle = CalcAngle(LeftBot, P0, dpP1)
			Call LinePt(LeftBot, P0, OverLap, DartAngle * 2, P1)
			Call AddLineBP(LeftBot, P1)
			' dpP0 keeps LeftBot.X but sits one OverLap lower in Y than P1. For example, with P1.Y
			' = 18 and OverLap = 2, dpP0.Y = 16.
			dpP0.X = LeftBot.X
			dpP0.Y = P1.Y - OverLap
			Call AddLineBP(dpP0, P1)
			dpP0.X = LeftBot.X
			dpP0.Y = P1.Y - OverLap
			dpP1.X = P1.X
			dpP1.Y = P1.Y - OverLap * 2
			Call AddLineBP(dpP0, dpP1)
			
			' The right side repeats the construction, with P2 taking the role of P1.
			Call Locate(RightBot, RightTop, OverLap, P0)
			dpP1.X = RightBot.X - OverLap
			dpP1.Y = RightBot.Y
			DartAngle = CalcAngle(RightBot, P0, dpP1)
			Call LinePt(RightBot, P0, OverLap, DartAngle * 2, P2)
			Call AddLineBP(RightBot, P2)
			dpP0.X = RightBot.X
			dpP0.Y = P2.Y - OverLap
			Call AddLineBP(dpP0, P2)
			Exit Sub

        Catch ex As Exception

            ' Errors go to GeneralError with this method's name and are not rethrown, so any lines
            ' already added stay drawn.
            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(ProcName, ex)

        End Try

    End Sub
	
	Friend Sub StraightLegRolledCuff(ByRef LeftTop As Point2d, ByRef LeftBot As Point2d, ByRef RightTop As Point2d, ByRef RightBot As Point2d)

        Try
            Dim OverLap As Double

			If giGarmentType = gtPants Then
				OverLap = udtSetting.PantCuffWidth
			Else
				OverLap = udtSetting.SleeveCuffWidth
			End If
			
			Call Locate(LeftBot, LeftTop, OverLap, P0)
			' P1 flares 1/8 outward in X and one OverLap down in Y. For example, LeftBot (10, 20)
			' with OverLap 1.5 gives P1 (9.875, 18.5).
			P1.X = LeftBot.X - 1 / 8
			P1.Y = LeftBot.Y - OverLap
			
			Call AddLineBP(LeftBot, P1)
			dpP0.X = LeftBot.X
			dpP0.Y = P1.Y - OverLap
			Call AddLineBP(dpP0, P1)
			
			dpP0.X = LeftBot.X
			dpP0.Y = P1.Y - OverLap
			dpP1.X = P1.X
			dpP1.Y = P1.Y - OverLap * 2
			Call AddLineBP(dpP0, dpP1)
			
			' The right edge flares by +1/8, mirroring the left edge's -1/8.
			P2.X = RightBot.X + 1 / 8
			P2.Y = RightBot.Y - OverLap
			Call AddLineBP(RightBot, P2)
			dpP0.X = RightBot.X
			dpP0.Y = P2.Y - OverLap
			Call AddLineBP(dpP0, P2)
			
			dpP0.X = RightBot.X
			dpP0.Y = P2.Y - OverLap
			dpP1.X = P2.X
			dpP1.Y = P2.Y - OverLap * 2
			Call AddLineBP(dpP0, dpP1)
			' The three hem levels sit at one, two and three OverLaps below the bottom corners.
			' With LeftBot.Y 20 and OverLap 1.5, they fall at 18.5, 17 and 15.5.
			Call DrawHemline(P1, P2)
			
			dpP0.X = LeftBot.X
			dpP0.Y = P1.Y - OverLap
			dpP1.X = RightBot.X
			dpP1.Y = P2.Y - OverLap
			Call DrawHemline(dpP0, dpP1)
			
			dpP0.X = P1.X
			dpP0.Y = P1.Y - OverLap * 2
			dpP1.X = P2.X
			dpP1.Y = P2.Y - OverLap * 2
			Call AddLineBP(dpP0, dpP1)
			
			Exit Sub

        Catch ex As Exception

            Dim ProcName As String = Reflection.MethodBase.GetCurrentMethod().Name()
            Call GeneralError(ProcName, ex)

        End Try

    End Sub
	
	
	Friend Sub DrawPantsFrontHighWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef CfWaistPt As Point2d, ByRef RightBot As Point2d, ByRef FSideWaist As Point2d, ByRef LeftBot As Point2d)

        Dim DartOpp As Double
		
		' The waistband extension is a fixed 2.5 and does not come from udtSetting.
		DartOpp = 2.5
		
		Call Locate(FSideWaist, LeftBot, DartOpp, P0)
		dpP1.X = FSideWaist.X - DartOpp
		dpP1.Y = FSideWaist.Y
		DartAngle = CalcAngle(FSideWaist, P0, dpP1)
		Call LinePt(FSideWaist, P0, DartOpp, DartAngle * 2, P1)
		Call AddLineBP(FSideWaist, P1)
		
		Call Locate(CfWaistPt, RightBot, DartOpp, P0)
		dpP1.X = CfWaistPt.X - DartOpp
		dpP1.Y = CfWaistPt.Y
		DartAngle = CalcAngle(CfWaistPt, P0, dpP1)
		Call LinePt(CfWaistPt, P0, DartOpp, DartAngle * 2, P2)
		Call AddLineBP(CfWaistPt, P2)
		' Joining P1 and P2 forms the new top edge that the dart is aimed at.
		Call AddLineBP(P1, P2)
		
		' DartPt1 is where the vertical line through the midpoint of the dart legs meets the P1–P2
		' edge, found with dpP0 at LFDartLength off CfWaistPt.Y.
		Call LocateMid(RDart1, LDart1, P0)
		dpP0.X = P0.X
		dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
		dpP1.X = P0.X
		dpP1.Y = CfWaistPt.Y + udtSetting.LFDartLength
		Call FindInt(P1, P2, P0, dpP0, DartPt1)
		Call DrawDartLeg(RDart1, DartPt1)
		Call DrawDartLeg(LDart1, DartPt1)
		
		' The third leg runs from DartPt1 straight in Y to a point LFDartLength off the
		' centre-front waist Y.
		dpP0.X = DartPt1.X
		dpP0.Y = CfWaistPt.Y - udtSetting.LFDartLength
		Call DrawDartLeg(dpP0, DartPt1)
	End Sub
	
	
	
	Friend Sub DrawPantsBackHighWaist(ByRef RDart1 As Point2d, ByRef LDart1 As Point2d, ByRef RightTop As Point2d, ByRef RightBot As Point2d, ByRef LeftTop As Point2d, ByRef LeftBot As Point2d)

        Dim DartOpp As Double
		
		DartOpp = 2.5
		
		Call Locate(LeftTop, LeftBot, DartOpp, P0)
		dpP1.X = LeftTop.X - DartOpp
		dpP1.Y = LeftTop.Y
		DartAngle = CalcAngle(LeftTop, P0, dpP1)
		Call LinePt(LeftTop, P0, DartOpp, DartAngle * 2, P1)
		Call AddLineBP(LeftTop, P1)
		Call Locate(RightTop, RightBot, DartOpp, P0)
		dpP1.X = RightTop.X - DartOpp
		dpP1.Y = RightTop.Y
		DartAngle = CalcAngle(RightTop, P0, dpP1)
		Call LinePt(RightTop, P0, DartOpp, DartAngle * 2, P2)
		Call AddLineBP(RightTop, P2)
		
		Call AddLineBP(P1, P2)
		
		Call LocateMid(RDart1, LDart1, P0)
		dpP0.X = P0.X
		' CbWaistPt is module state, not a parameter, so it must be set before this call or the
		' dart position is off.
		dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
		dpP1.X = P0.X
		dpP1.Y = CbWaistPt.Y + udtSetting.LBDartLength
		Call FindInt(P1, P2, P0, dpP0, DartPt1)
		Call DrawDartLeg(RDart1, DartPt1)
		Call DrawDartLeg(LDart1, DartPt1)
		
		dpP0.X = DartPt1.X
		dpP0.Y = CbWaistPt.Y - udtSetting.LBDartLength
		Call DrawDartLeg(dpP0, DartPt1)
	End Sub
	
	Friend Sub DrawPantFlaredFrontHemline(ByRef SideHip As Point2d, ByRef SideHem As Point2d, ByRef CenterHem As Point2d)

        Call Locate(SideHem, SideHip, udtSetting.SeamAll, P0)
        ' The front uses +gdRAngle at the hem and -gdRAngle at the hip; the back routine swaps the
        ' signs to mirror the piece.
        Call LinePt(SideHem, P0, udtSetting.SeamAll, gdRAngle, P0)
        
        Call Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
        Call LinePt(SideHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
        
        ' A negative HemWidth is passed from P0 toward P1, and the resulting Int1 also ends the
        ' hem curve below.
        Call Locate(P0, P1, -udtSetting.HemWidth, Int1)
        Call DrawHemline(P0, Int1)
        
        ' For example, CenterHem (30, 40) with SeamAll 0.5 and HemWidth 1.5 gives a curve from
        ' (30.5, 38.5) to (29.75, 38.5).
        dpP0.X = CenterHem.X + udtSetting.SeamAll
        dpP0.Y = CenterHem.Y - udtSetting.HemWidth
        dpP1.X = CenterHem.X - 1 / 4
        dpP1.Y = CenterHem.Y - udtSetting.HemWidth
        Call DrawHemlineCurve(dpP0, dpP1, Int1)
        
        ' Only the exact text "Palazzo" adds a marking along the seam-allowance line, running down
        ' HemWidth from the hem.
        If udtStyleText.LStyle = "Palazzo" Then
				dpP0.X = CenterHem.X + udtSetting.SeamAll
				dpP0.Y = CenterHem.Y
				dpP1.X = CenterHem.X + udtSetting.SeamAll
				dpP1.Y = CenterHem.Y - udtSetting.HemWidth
				Call DrawMarkings(dpP0, dpP1)
			End If

    End Sub
	
	Friend Sub DrawPantFlaredBackHemline(ByRef SideHip As Point2d, ByRef SideHem As Point2d, ByRef CenterHem As Point2d)

        Call Locate(SideHem, SideHip, udtSetting.SeamAll, P0)
        Call LinePt(SideHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
		
		Call Locate(SideHip, SideHem, udtSetting.SeamAll, P1)
		Call LinePt(SideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
		
		Call Locate(P0, P1, -udtSetting.HemWidth, Int1)
		Call DrawHemline(P0, Int1)
		
		' Elastic waist (1) and Palazzo backs both draw a vertical hem line at SeamAll left of
		' centre before the curve. Other backs start the curve at CenterHem.X and draw no vertical
		' line.
		Select Case udtStyle.BClosure
				Case 1 'Elastic Waist
					dpP0.X = CenterHem.X - udtSetting.SeamAll
					dpP0.Y = CenterHem.Y
					dpP1.X = CenterHem.X - udtSetting.SeamAll
					dpP1.Y = CenterHem.Y - udtSetting.HemWidth
					Call DrawHemline(dpP0, dpP1)
					
					dpP0.X = CenterHem.X - udtSetting.SeamAll
					dpP0.Y = CenterHem.Y - udtSetting.HemWidth
					dpP1.X = CenterHem.X + 1 / 4
					dpP1.Y = CenterHem.Y - udtSetting.HemWidth
					Call DrawHemlineCurve(dpP0, dpP1, Int1)
				Case Else
					If udtStyleText.LStyle = "Palazzo" Then
						dpP0.X = CenterHem.X - udtSetting.SeamAll
						dpP0.Y = CenterHem.Y
						dpP1.X = CenterHem.X - udtSetting.SeamAll
						dpP1.Y = CenterHem.Y - udtSetting.HemWidth
						Call DrawHemline(dpP0, dpP1)
						
						dpP0.X = CenterHem.X - udtSetting.SeamAll
						dpP0.Y = CenterHem.Y - udtSetting.HemWidth
						dpP1.X = CenterHem.X + 1 / 4
						dpP1.Y = CenterHem.Y - udtSetting.HemWidth
						Call DrawHemlineCurve(dpP0, dpP1, Int1)
					Else
						dpP0.X = CenterHem.X
						dpP0.Y = CenterHem.Y - udtSetting.HemWidth
						dpP1.X = CenterHem.X + 1 / 4
						dpP1.Y = CenterHem.Y - udtSetting.HemWidth
						Call DrawHemlineCurve(dpP0, dpP1, Int1)
                    End If
            End Select

    End Sub
	
	
	
End Module
