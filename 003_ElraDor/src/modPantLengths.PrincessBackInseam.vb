' Draws the back leg of princess-style pants into the active CAD drawing, plus straight-hem and
' side-button helpers. The main routine builds the side seam from below the side hip down to Ss,
' and the inseam between BCrotchPt and Inseam, choosing the shape by leg style and lower-style
' text. It then draws the hem pieces on the same layers. Ss and Inseam are ByRef and can be swung
' outward by the flare steps, so later hem drawing and the caller use the moved points. All
' routines reuse shared scratch points (dpP0, dpP1, dpP2, P0) and set layer and color before each
' draw call, so each step's order matters.
Imports System.Math
Imports DevExpress.XtraEditors
Imports ElraDor.modFunctionCalls
Imports ElraDor.modCalculations
Imports ElraDor.modGlobals
Imports ElraDor.modStructures
Imports ElraDor.modDevex
Imports ElraDor.modMarkings
Imports ElraDor.modLayerConstants

Partial Module modPantLengths
	''' <summary>
	''' Ss and Inseam may come back changed (Flare and SkinnyBell rotate them). gdBHemline is only
	''' updated for straight legs (style 4) that use the full hem drawing.
	''' </summary>
	Friend Sub DrawPrincessPantsBackSSInseam(BCenterHem As Point2d, BPanelHem As Point2d, BSideHip As Point2d, _
										  BSideWaist As Point2d, BCrotchExt As Double, BCrotchPt As Point2d, _
										  BGrain As Double, BHem As Double, ByRef Ss As Point2d, _
										  ByRef Inseam As Point2d, dKneeLine As Double)
		Dim BHemP1 As Point2d
		Dim BHemP2 As Point2d
		' PlacketAllow is where the bottom line of a straight leg's hem allowance box ends at the
		' side seam. With a side placket it widens to cover the button stand: ButtonWidth 1 and
		' SeamAll 0.5 give 1 + 0.375 + 0.5 = 1.875.
		Dim PlacketAllow As Double = 0

		Select Case udtStyleText.LStyle
			Case "Side Placket"
				PlacketAllow = udtSetting.ButtonWidth + 0.375 + udtSetting.SeamAll
			Case Else
				PlacketAllow = udtSetting.SeamAll
		End Select

		' A positive PantsHemline means the hem only gets a seam allowance. Otherwise the full hem
		' width is folded up. HemAllowance is shared state, not a local.
		If udtStyle.PantsHemline > 0 Then
			HemAllowance = udtSetting.SeamAll
		Else
			HemAllowance = udtSetting.HemWidth
		End If

		' BHemP1 and BHemP2 bound the separate panel hem. They are assigned only for Ruched and 12
		' Gore, and only read in branches for those same two styles.
		Select Case udtStyleText.LStyle
			Case "Ruched"
				BHemP2.X = BCenterHem.X
				' 2 * FinLength - FinLength equals FinLength, so the Ruched panel hem sits one
				' FinLength above the center hem (FinLength 3 puts it 3 units up).
				BHemP2.Y = BCenterHem.Y - (2 * udtSetting.FinLength - udtSetting.FinLength)
				BHemP1.X = BPanelHem.X
				BHemP1.Y = BHemP2.Y
			Case "12 Gore"
				BHemP2.X = BCenterHem.X
				BHemP2.Y = BCenterHem.Y
				BHemP1.X = BPanelHem.X
				BHemP1.Y = BHemP2.Y
		End Select

		' Knee shaping is drawn only when the finished length reaches below the knee, measured
		' from the crotch. Shorter legs fall to the plain straight seams in the Else branch.
		If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
			Select Case udtStyle.PantLegStyle
				Case 2 'Slim
					gActiveCAD.SetLayer(-1, lyLSBack)
					gActiveCAD.SetColor(-1, colLSBack)
					dpP0.X = BSideHip.X
					' The side seam always starts 1 + HipShape below the side hip point, so the
					' hip curve drawn elsewhere meets it there.
					dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
					AddLineBP(dpP0, Ss)
					gActiveCAD.SetLayer(-1, lyLBack)
					gActiveCAD.SetColor(-1, colLBack)
					AddLineBP(Inseam, BCrotchPt)
				Case 1 'Bell
					gActiveCAD.SetLayer(-1, lyLSBack)
					gActiveCAD.SetColor(-1, colLSBack)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
					' Knee points sit half the hem width plus KneeCir either side of the grain
					' line at BSideHip.X - BGrain. Example: BSideHip.X -10, BGrain 5, BHem 8,
					' KneeCir 0.5 put the side knee at -10.5 and the inseam knee at -19.5. Y is
					' knee depth below the side waist, raised by SsDrop.
					dpP1.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddLineBP(dpP0, dpP1)
					dpP0.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddLineBP(dpP0, Ss)
					gActiveCAD.SetLayer(-1, lyLBack)
					gActiveCAD.SetColor(-1, colLBack)
					dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					' The arc's second point is 0.25 above the knee on the same X, which sets the
					' curve's direction where it leaves the knee toward the crotch.
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
					AddArcBP(dpP0, dpP1, BCrotchPt)
					dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddLineBP(Inseam, dpP1)
				Case 3 'Flare
					gActiveCAD.SetLayer(-1, lyLSBack)
					gActiveCAD.SetColor(-1, colLSBack)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
					dpP1.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddLineBP(dpP0, dpP1)
					dpP0.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					' Ss is re-placed at the same distance from the knee but turned by the angle
					' INCHtoRAD gives for half of PantFlare. The straight line is then drawn to
					' the moved Ss.
					dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
					LegLength = LINELENGTH(dpP0, Ss)
					LinePt(dpP0, Ss, LegLength, dAngle, Ss)
					AddLineBP(dpP0, Ss)

					gActiveCAD.SetLayer(-1, lyLBack)
					gActiveCAD.SetColor(-1, colLBack)
					dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
					dpP2.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddArcBP(BCrotchPt, dpP1, dpP2)
					dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
					LegLength = LINELENGTH(dpP0, Inseam)
					' The negated angle swings the inseam hem point the opposite way from the side
					' seam, so both edges flare away from the grain line.
					LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
					AddLineBP(dpP0, Inseam)
				Case 4 'Straight
					gActiveCAD.SetLayer(-1, lyLSBack)
					gActiveCAD.SetColor(-1, colLSBack)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
					' A side placket shows the side seam as a marking rather than a cut line.
					If udtStyleText.LStyle = "Side Placket" Then
						DrawMarkings(dpP0, Ss)
					Else
						AddLineBP(dpP0, Ss)
					End If
					gActiveCAD.SetLayer(-1, lyLBack)
					gActiveCAD.SetColor(-1, colLBack)
					' The straight inseam's knee point is tied to the crotch extension, not the
					' hem width. Body width 10 and extension 2 put it at X = -11, one unit inside
					' the extension tip.
					dpP1.X = -(gdBodyWidth + BCrotchExt - 1)
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
					dpP2.X = -(gdBodyWidth + BCrotchExt - 1)
					dpP2.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddArcBP(BCrotchPt, dpP1, dpP2)
					AddLineBP(Inseam, dpP2)
				Case 5 'SkinnyBell
					gActiveCAD.SetLayer(-1, lyLSBack)
					gActiveCAD.SetColor(-1, colLSBack)
					dpP0.X = BSideHip.X
					dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
					dpP1.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					AddLineBP(dpP0, dpP1)
					dpP0.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					' The flare swing pivots at dKneeLine, while the hip line above ends at the
					' computed knee depth. The two only meet cleanly when those Y values agree.
					dpP0.Y = dKneeLine
					dAngle = INCHtoRAD(dpP0, Ss, udtSetting.PantFlare / 2)
					LegLength = LINELENGTH(dpP0, Ss)
					LinePt(dpP0, Ss, LegLength, dAngle, Ss)
					dpP0.X = BSideHip.X - BGrain + (BHem / 2) + udtSetting.KneeCir
					dpP0.Y = dKneeLine
					dpP1.X = Ss.X
					dpP1.Y = Ss.Y + 0.25
					' If the swung hem point lands on the knee X (to one decimal), the knee, the
					' raised middle point and Ss are collinear and cannot define an arc, so a
					' straight line is drawn instead.
					If Round(dpP0.X, 1) = Round(Ss.X, 1) Then
						AddLineBP(dpP0, Ss)
					Else
						AddArcBP(dpP0, dpP1, Ss)
					End If


					gActiveCAD.SetLayer(-1, lyLBack)
					gActiveCAD.SetColor(-1, colLBack)
					dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
					dpP1.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop + 0.25
					AddArcBP(dpP0, dpP1, BCrotchPt)
					' For a gusset, a point is located half the gusset length along the
					' crotch-to-knee arc and marked with a filled circle. The crotch point gets an
					' open circle.
					If udtStyle.PantGusset = True Then
						LocatePtArc(BCrotchPt, dpP1, dpP0, gdGussetLength / 2, P0)
						FilledCircleMarking(P0)
						CircleMarking(BCrotchPt)
					End If

					dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP0.Y = dKneeLine
					dAngle = INCHtoRAD(dpP0, Inseam, udtSetting.PantFlare / 2)
					LegLength = LINELENGTH(dpP0, Inseam)
					LinePt(dpP0, Inseam, LegLength, -dAngle, Inseam)
					dpP0.X = BSideHip.X - BGrain - (BHem / 2) - udtSetting.KneeCir
					dpP0.Y = dKneeLine
					dpP1.X = Inseam.X
					dpP1.Y = Inseam.Y + 0.25
					If Round(dpP0.X, 1) = Round(Inseam.X, 1) Then
						AddLineBP(dpP0, Inseam)
					Else
						AddArcBP(dpP0, dpP1, Inseam)
					End If
			End Select
		Else
			' Legs not reaching the knee get a straight side seam to Ss and a straight inseam from
			' Inseam to the crotch, with no flare adjustment.
			gActiveCAD.SetLayer(-1, lyLSBack)
			gActiveCAD.SetColor(-1, colLSBack)
			dpP0.X = BSideHip.X
			dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
			AddLineBP(dpP0, Ss)

			gActiveCAD.SetLayer(-1, lyLBack)
			gActiveCAD.SetColor(-1, colLBack)
			AddLineBP(Inseam, BCrotchPt)
		End If

		'Draw hemlines
		Select Case udtStyle.PantLegStyle
			' Bell, slim and skinny-bell legs draw the hem as separate pieces. For 12 Gore or
			' Ruched there is the panel hem, then the side part Ss to BPanelHem, then the center
			' part BCenterHem to Inseam. Ruched also adds short connectors up to the raised panel
			' hem.
			Case 1, 2, 5
				Select Case udtStyleText.LStyle
					Case "12 Gore", "Ruched"
						gActiveCAD.SetLayer(-1, lyLSSBack)
						gActiveCAD.SetColor(-1, colLSSBack)
						If udtStyleText.LStyle = "Ruched" Then
							AddLineBP(BPanelHem, BHemP1)
							AddLineBP(BCenterHem, BHemP2)
						End If
						DrawHemline(BHemP1, BHemP2)

						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
						DrawHemline(Ss, BPanelHem)

						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
						DrawHemline(BCenterHem, Inseam)
					Case Else
						Select Case giGarmentType
							Case MidLayer
								Select Case udtStyle.ULength
									' A MidLayer with ULength 0 gets plain lines at the hem
									' instead of hemline drawings.
									Case 0 'W
										gActiveCAD.SetLayer(-1, lyLSBack)
										gActiveCAD.SetColor(-1, colLSBack)
										AddLineBP(Ss, BCenterHem)
										gActiveCAD.SetLayer(-1, lyLBack)
										gActiveCAD.SetColor(-1, colLBack)
										AddLineBP(BCenterHem, Inseam)
									Case Else
										gActiveCAD.SetLayer(-1, lyLSBack)
										gActiveCAD.SetColor(-1, colLSBack)
										DrawHemline(Ss, BCenterHem)
										gActiveCAD.SetLayer(-1, lyLBack)
										gActiveCAD.SetColor(-1, colLBack)
										DrawHemline(BCenterHem, Inseam)
								End Select
							Case Else
								gActiveCAD.SetLayer(-1, lyLSBack)
								gActiveCAD.SetColor(-1, colLSBack)
								DrawHemline(Ss, BCenterHem)
								gActiveCAD.SetLayer(-1, lyLBack)
								gActiveCAD.SetColor(-1, colLBack)
								DrawHemline(BCenterHem, Inseam)
						End Select
				End Select

			' For straight legs, PantsHemline 2 draws plain lines. Otherwise, when SeamAll is
			' positive, each hemline gets an allowance box: two verticals inset SeamAll from the
			' ends, HemAllowance deep, joined at the bottom. BHemP1.X -5, BHemP2.X -2, SeamAll 0.5
			' and HemAllowance 1.5 give verticals at -4.5 and -2.5, each dropping 1.5.
			Case 4
				Select Case udtStyleText.LStyle
					Case "12 Gore", "Ruched"
						gActiveCAD.SetLayer(-1, lyLSSBack)
						gActiveCAD.SetColor(-1, colLSSBack)
						If udtStyleText.LStyle = "Ruched" Then
							AddLineBP(BPanelHem, BHemP1)
							AddLineBP(BCenterHem, BHemP2)
						End If
						If udtStyle.PantsHemline = 2 Then
							AddLineBP(BHemP1, BHemP2)
						Else
							DrawHemline(BHemP1, BHemP2)
							If udtSetting.SeamAll > 0 Then
								dpP0.X = BHemP2.X - udtSetting.SeamAll
								dpP0.Y = BHemP1.Y
								dpP1.X = BHemP2.X - udtSetting.SeamAll
								dpP1.Y = BHemP1.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = BHemP1.X + udtSetting.SeamAll
								dpP0.Y = BHemP1.Y
								dpP1.X = BHemP1.X + udtSetting.SeamAll
								dpP1.Y = BHemP1.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = BHemP2.X - udtSetting.SeamAll
								dpP0.Y = BHemP2.Y - HemAllowance
								dpP1.X = BHemP1.X + udtSetting.SeamAll
								dpP1.Y = BHemP1.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
							End If
						End If

						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
						If udtStyle.PantsHemline = 2 Then
							AddLineBP(Ss, BPanelHem)
						Else
							DrawHemline(Ss, BPanelHem)
							If udtSetting.SeamAll > 0 Then
								dpP0.X = BPanelHem.X - udtSetting.SeamAll
								dpP0.Y = Ss.Y
								dpP1.X = BPanelHem.X - udtSetting.SeamAll
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = Ss.X + udtSetting.SeamAll
								dpP0.Y = Ss.Y
								dpP1.X = Ss.X + udtSetting.SeamAll
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = BPanelHem.X - udtSetting.SeamAll
								dpP0.Y = BPanelHem.Y - HemAllowance
								' The bottom line stops at Ss.X + PlacketAllow while the vertical
								' above sits at Ss.X + SeamAll. These coincide unless the style is
								' Side Placket, where the bottom line runs past it across the
								' button stand.
								dpP1.X = Ss.X + PlacketAllow
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
							End If
						End If

						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
						If udtStyle.PantsHemline = 2 Then
							AddLineBP(BCenterHem, Inseam)
						Else
							DrawHemline(BCenterHem, Inseam)
							If udtSetting.SeamAll > 0 Then
								dpP0.X = Inseam.X - udtSetting.SeamAll
								dpP0.Y = Inseam.Y
								dpP1.X = Inseam.X - udtSetting.SeamAll
								dpP1.Y = Inseam.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = BCenterHem.X + udtSetting.SeamAll
								dpP0.Y = Ss.Y
								dpP1.X = BCenterHem.X + udtSetting.SeamAll
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = Inseam.X - udtSetting.SeamAll
								dpP0.Y = Inseam.Y - HemAllowance
								dpP1.X = BCenterHem.X + udtSetting.SeamAll
								dpP1.Y = Inseam.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
							End If
						End If
						' The stored back hem width is the straight distance between the final Ss
						' and Inseam, not a sum of the drawn pieces.
						gdBHemline = LINELENGTH(Ss, Inseam)
					Case Else
						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
						If udtStyle.PantsHemline = 2 Then
							AddLineBP(Ss, BCenterHem)
						Else
							Select Case giGarmentType
								Case MidLayer
									Select Case udtStyle.ULength
										Case 0 'W
											AddLineBP(Ss, BCenterHem)
										Case Else
											DrawHemline(Ss, BCenterHem)
									End Select
								Case Else
									DrawHemline(Ss, BCenterHem)
							End Select
							' The allowance box is drawn whenever SeamAll is positive, including
							' the MidLayer case that used plain lines for the hemline itself.
							If udtSetting.SeamAll > 0 Then
								dpP0.X = BCenterHem.X - udtSetting.SeamAll
								dpP0.Y = Ss.Y
								dpP1.X = BCenterHem.X - udtSetting.SeamAll
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = Ss.X + udtSetting.SeamAll
								dpP0.Y = Ss.Y
								dpP1.X = Ss.X + udtSetting.SeamAll
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = BCenterHem.X - udtSetting.SeamAll
								dpP0.Y = Inseam.Y - HemAllowance
								dpP1.X = Ss.X + PlacketAllow
								dpP1.Y = Inseam.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
							End If
						End If
						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
						If udtStyle.PantsHemline = 2 Then
							AddLineBP(BCenterHem, Inseam)
						Else
							Select Case giGarmentType
								Case MidLayer
									Select Case udtStyle.ULength
										Case 0 'W
											AddLineBP(BCenterHem, Inseam)
										Case Else
											DrawHemline(BCenterHem, Inseam)
									End Select
								Case Else
									DrawHemline(BCenterHem, Inseam)
							End Select
							If udtSetting.SeamAll > 0 Then
								dpP0.X = Inseam.X - udtSetting.SeamAll
								dpP0.Y = Inseam.Y
								dpP1.X = Inseam.X - udtSetting.SeamAll
								dpP1.Y = Inseam.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = BCenterHem.X + udtSetting.SeamAll
								dpP0.Y = Ss.Y
								dpP1.X = BCenterHem.X + udtSetting.SeamAll
								dpP1.Y = Ss.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
								dpP0.X = Inseam.X - udtSetting.SeamAll
								dpP0.Y = Inseam.Y - HemAllowance
								dpP1.X = BCenterHem.X + udtSetting.SeamAll
								dpP1.Y = Inseam.Y - HemAllowance
								DrawHemline(dpP0, dpP1)
							End If
						End If
						gdBHemline = LINELENGTH(Ss, Inseam)
				End Select

			' Flared legs draw every hem piece as a plain line with no allowance box, and
			' gdBHemline is left unchanged.
			Case 3
				Select Case udtStyleText.LStyle
					Case "12 Gore", "Ruched"
						gActiveCAD.SetLayer(-1, lyLSSBack)
						gActiveCAD.SetColor(-1, colLSSBack)
						If udtStyleText.LStyle = "Ruched" Then
							AddLineBP(BPanelHem, BHemP1)
							AddLineBP(BCenterHem, BHemP2)
						End If
						AddLineBP(BHemP2, BHemP1)

						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
						AddLineBP(Ss, BPanelHem)

						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
						AddLineBP(Inseam, BCenterHem)
					Case Else
						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
						AddLineBP(Ss, BCenterHem)

						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
						AddLineBP(Inseam, BCenterHem)
				End Select
		End Select

	End Sub

	''' <summary>
	''' Draws the front hem allowance: a side edge from the seam-allowance line at FinLength down
	''' HemWidth, then across to X = 0. With HemlineSweep 3, FSideHip.X is moved out by 1 (seen by
	''' the caller) but the bottom corner only by 0.85. For FSideHip.X 8 and SeamAll 0.5, the top
	''' lands at 8.5 and the bottom at 8.35, slanting the edge.
	''' </summary>
	Friend Sub DrawPantStraightFrontHemline(ByRef FSideHip As Point2d, ByRef FinLength As Double)
		gActiveCAD.SetLayer(-1, lyLFront)
		gActiveCAD.SetColor(-1, colLFront)

		Dim dFlare As Double
		If udtStyle.HemlineSweep = 3 Then
			dFlare = FSideHip.X + 0.85
			FSideHip.X = FSideHip.X + 1
		Else
			dFlare = FSideHip.X
		End If
		dpP0.X = FSideHip.X - udtSetting.SeamAll
		dpP0.Y = FinLength
		dpP1.X = dFlare - udtSetting.SeamAll
		dpP1.Y = FinLength - udtSetting.HemWidth
		DrawHemline(dpP0, dpP1)
		dpP0.X = dFlare - udtSetting.SeamAll
		dpP0.Y = FinLength - udtSetting.HemWidth
		dpP1.X = 0
		dpP1.Y = FinLength - udtSetting.HemWidth
		DrawHemline(dpP0, dpP1)
	End Sub

	''' <summary>
	''' Mirror of the front version on the negative-X side: SeamAll is added, the sweep shift is
	''' subtracted, and the bottom line runs to -gdBodyWidth. It sets no layer or color, so it draws
	''' on whatever is current.
	''' </summary>
	Friend Sub DrawPantStraightBackHemline(ByRef BSideHip As Point2d, ByRef FinLength As Double)

		Dim dFlare As Double
		If udtStyle.HemlineSweep = 3 Then
			dFlare = BSideHip.X - 0.85
			BSideHip.X = BSideHip.X - 1
		Else
			dFlare = BSideHip.X
		End If
		dpP0.X = BSideHip.X + udtSetting.SeamAll
		dpP0.Y = FinLength
		dpP1.X = dFlare + udtSetting.SeamAll
		dpP1.Y = FinLength - udtSetting.HemWidth
		DrawHemline(dpP0, dpP1)
		dpP0.X = dFlare + udtSetting.SeamAll
		dpP0.Y = FinLength - udtSetting.HemWidth
		dpP1.X = -gdBodyWidth
		dpP1.Y = FinLength - udtSetting.HemWidth
		DrawHemline(dpP0, dpP1)
	End Sub

	''' <summary>
	''' Marks a side button closure. dBranch is half the button width plus an offset of 0.25 below
	''' 0.75 or 0.5 from 0.75 up (ButtonWidth 1 gives 1.0). P0 is found dBranch along the hip arc
	''' from FSideWaist, then re-placed by LinePt at gdRAngle. Markings follow a copy of the arc
	''' shifted by dBranch, a line back to the waist, and a vertical down to Sideseam -
	''' SkirtHipDepth - 2. FSideHip is read from shared state, so it must be set before this is
	''' called.
	''' </summary>
	Friend Sub SideButtonClosure(ByRef FSideWaist As Point2d, ByRef BHip As Double, ByRef Sideseam As Double, ByRef SkirtHipDepth As Double)
		Dim dBranch As Double
		Dim dOffset As Double

		If udtSetting.ButtonWidth < 0.75 Then dOffset = 0.25
		If udtSetting.ButtonWidth >= 0.75 Then dOffset = 0.5

		dBranch = (udtSetting.ButtonWidth / 2) + dOffset

		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = FSideHip.Y + 0.25
		dpP2.X = -(gdBodyWidth - BHip)
		dpP2.Y = FSideHip.Y
		LocatePtArc(FSideWaist, dpP1, dpP2, dBranch, P0)
		LinePt(FSideWaist, P0, dBranch, gdRAngle, P0)
		dpP1.X = -(gdBodyWidth - BHip - dBranch)
		dpP1.Y = FSideHip.Y + 0.25
		dpP2.X = -(gdBodyWidth - BHip - dBranch)
		dpP2.Y = FSideHip.Y
		DrawArcMarkings(P0, dpP1, dpP2)
		DrawMarkings(P0, FSideWaist)
		dpP0.X = -(gdBodyWidth - BHip - dBranch)
		dpP0.Y = FSideHip.Y
		dpP1.X = -(gdBodyWidth - BHip - dBranch)
		dpP1.Y = Sideseam - SkirtHipDepth - 2
		DrawMarkings(dpP0, dpP1)
	End Sub

End Module
