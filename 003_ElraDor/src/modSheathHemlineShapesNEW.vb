''' <summary>
''' Computes hem depths and draws hemline outlines for sheath, skirt, dress, weskit and shirt-tail
''' pattern pieces through gActiveCAD. NEWGetSkirtFinLength and NEWGetDressWaistLength turn the
''' garment type, style codes and settings into signed vertical offsets, where a negative value
''' places the hem below Y = 0 and a positive value raises it. The NEWCalc*DropSkirtHemline routines
''' turn those offsets into centre and side hem points, which the panel routines then join to the
''' dart points. Front pieces put centre front at X = 0 and back pieces put centre back at X =
''' -gdBodyWidth. Every drawing routine picks a layer and colour and then emits lines, arcs,
''' hemlines and dart markings, using the module-level points and lengths as shared scratch space
''' that each call overwrites.
''' </summary>
Module modSheathHemlineShapesNEW

#Region "     NEW SUBROUTINES AND MODULES SUBROUTINES  "

	''' <summary>
	''' Module-wide scratch points and lengths. Each drawing sub assigns the ones it reads before
	''' using them. Several subs have parameters with the same names, and inside those subs the
	''' parameters hide these fields.
	''' </summary>
	Dim FCenterHem, BCenterHem As modStructures.Point2d
	Dim SideFrontHem, SideBackHem As modStructures.Point2d
	''' <summary>
	''' Side finish lengths, filled through GetSkirtFinLength by the drop-skirt routines and read
	''' right after that call.
	''' </summary>
	Dim SideFrontFinLength, SideBackFinLength As Double
	Dim FSideWaist As modStructures.Point2d
	''' <summary>
	''' Reused endpoints and arc middle points. Every drawing block sets them again, so values never
	''' carry over from one block to the next.
	''' </summary>
	Dim dpP0, dpP1, dpP2 As modStructures.Point2d
	''' <summary>
	''' Lower dart tips. The princess routines set LDartPoint themselves from the dart X and the
	''' lower dart length.
	''' </summary>
	Dim FLDartPoint, BLDartPoint As modStructures.Point2d
	Dim FMidHip, BMidHip As modStructures.Point2d
	Dim FSideHip As modStructures.Point2d
	''' <summary>
	''' Back hem depth. The back shirt-tail and princess routines set it before drawing with it.
	''' </summary>
	Dim BackFinLength As Double

	Dim BArmDepth As modStructures.Point2d
	Dim UDartPoint, RDartPoint, LDartPoint, DartPoint As modStructures.Point2d
	''' <summary>
	''' Depth of the hem turn-back. The princess shirt-tail routines draw the inner hem line at
	''' finish length minus this value.
	''' </summary>
	Dim HemAllowance As Double
	''' <summary>
	''' Scratch distance that gives the Locate fractions along the princess seam.
	''' </summary>
	Dim LegLength As Double
	Dim CfHem, CbHem, SideHem As modStructures.Point2d
	Dim FSideHem, SideHip, BSideHem, BSideHip As modStructures.Point2d
	Dim SideFlare As modStructures.Point2d
	Dim CenterHip, CenterHem, FArmDepth As modStructures.Point2d
	Dim BSideWaist As modStructures.Point2d
	''' <summary>
	''' Intersection result from FindInt, where a dart leg meets the horizontal hem line.
	''' </summary>
	Dim Int1, Int2 As modStructures.Point2d
	''' <summary>
	''' General construction points, overwritten by each princess and panel routine.
	''' </summary>
	Dim P0, P1, P2, P3, P4, P5, P6, P7 As modStructures.Point2d
	''' <summary>
	''' Front hem depth. The front drawing subs set it from udtSetting.FinLength, sometimes adding
	''' CfExtension.
	''' </summary>
	Dim FrontFinLength As Double

	''' <summary>
	''' Fills the five ByRef arguments, which hide the module fields of the same names, by garment
	''' type, udtStyle.ULength, udtStyle.HemShape and giComponentFlag. A branch that skips an
	''' argument leaves the caller's value as it was. For example, dress length 3 with hem shape 3
	''' never sets SideBackFinLength. Dress lengths 2 and 3 with a bodice section flag never set
	''' HemAllowance.
	''' </summary>
	Friend Sub NEWGetSkirtFinLength(ByRef FrontFinLength As Double, _
   ByRef BackFinLength As Double, ByRef SideFrontFinLength As Double, _
   ByRef SideBackFinLength As Double, ByRef HemAllowance As Double)
		' Calculate hemline finish lengths based on waist style and
		' hemline shape.
		Select Case giGarmentType
			Case gtDress
				' A ULength outside 1 to 4 matches no case, and then no argument is assigned.
				Select Case udtStyle.ULength
					Case 1
						Select Case udtStyle.HemShape
							Case 3
								' Hem shape 3 lowers only centre front, by FrontHemDepth. The side
								' and back offsets stay at zero.
								FrontFinLength = -udtSetting.FrontHemDepth
								SideFrontFinLength = 0.0#
								HemAllowance = udtSetting.SeamAll
								BackFinLength = 0.0#
								SideBackFinLength = 0.0#
							' Shape 9 lowers centre front and centre back by the same depth.
							' BackFinLength copies FrontFinLength, so it must be assigned after
							' it.
							Case 9
								FrontFinLength = -udtSetting.FrontHemDepth
								SideFrontFinLength = 0.0#
								HemAllowance = udtSetting.SeamAll
								BackFinLength = FrontFinLength
								SideBackFinLength = 0.0#
							Case modSheathShapes.TAPER, modSheathShapes.GODET
								FrontFinLength = 0.0#
								SideFrontFinLength = 0.0#
								HemAllowance = udtSetting.SeamAll
								BackFinLength = 0.0#
								SideBackFinLength = 0.0#
							' Shapes 6 and 7 lower only centre back, but they use the front hem
							' depth setting to do it.
							Case 6, 7
								FrontFinLength = 0.0#
								SideFrontFinLength = 0.0#
								BackFinLength = -udtSetting.FrontHemDepth
								SideBackFinLength = 0.0#
								HemAllowance = udtSetting.SeamAll
							Case 8
								' Shape 8 doubles FinLength at all four points. With FinLength 20,
								' every offset becomes -40.
								FrontFinLength = -(udtSetting.FinLength * 2)
								SideFrontFinLength = -(udtSetting.FinLength * 2)
								HemAllowance = udtSetting.SeamAll
								BackFinLength = -(udtSetting.FinLength * 2)
								SideBackFinLength = -(udtSetting.FinLength * 2)
							Case Else
								' Other shapes depend on the section being drafted. A flag that
								' matches neither case leaves every argument unchanged.
								Select Case giComponentFlag
									Case DEFAULT_FLAG, B_SECTION, W_SECTION
										' Bodice sections end Blousing below Y = 0 and use the
										' seam allowance as the hem.
										FrontFinLength = -udtSetting.Blousing
										SideFrontFinLength = -udtSetting.Blousing
										BackFinLength = -udtSetting.Blousing
										SideBackFinLength = -udtSetting.Blousing
										HemAllowance = udtSetting.SeamAll
									Case L_SECTION
										' A lower section at this length starts at Y = 0 and uses
										' the full HemWidth as its hem allowance.
										FrontFinLength = 0.0#
										SideFrontFinLength = 0.0#
										BackFinLength = 0.0#
										SideBackFinLength = 0.0#
										HemAllowance = udtSetting.HemWidth
								End Select
						End Select
					Case 2
						Select Case giComponentFlag
							Case DEFAULT_FLAG, B_SECTION, W_SECTION
								' At length 2 the bodice sections end RaiseWaist above Y = 0,
								' because the value here is positive.
								FrontFinLength = udtSetting.RaiseWaist
								SideFrontFinLength = udtSetting.RaiseWaist
								BackFinLength = udtSetting.RaiseWaist
								SideBackFinLength = udtSetting.RaiseWaist
							Case Else
								Select Case udtStyle.HemShape
									Case 3
										FrontFinLength = -udtSetting.FrontHemDepth
										SideFrontFinLength = 0.0#
										HemAllowance = udtSetting.SeamAll
										BackFinLength = 0.0#
										SideBackFinLength = 0.0#
									Case 6
										FrontFinLength = 0.0#
										SideFrontFinLength = 0.0#
										HemAllowance = udtSetting.SeamAll
										BackFinLength = -udtSetting.FrontHemDepth
										SideBackFinLength = 0.0#
									Case modSheathShapes.TAPER, modSheathShapes.GODET
										FrontFinLength = 0.0#
										SideFrontFinLength = 0.0#
										HemAllowance = udtSetting.SeamAll
										BackFinLength = 0.0#
										SideBackFinLength = 0.0#
									Case 10
										' Shape 10 gives positive offsets. With KneeDepth 4, the
										' front and side front get 2 and the back and side back
										' get 1.
										FrontFinLength = (udtSetting.KneeDepth / 2.0#)
										SideFrontFinLength = (udtSetting.KneeDepth / 2.0#)
										HemAllowance = udtSetting.SeamAll
										BackFinLength = (udtSetting.KneeDepth - 3.0#)
										SideBackFinLength = (udtSetting.KneeDepth - 3.0#)
									Case Else
										FrontFinLength = 0.0#
										SideFrontFinLength = 0.0#
										HemAllowance = udtSetting.SeamAll
										BackFinLength = 0.0#
										SideBackFinLength = 0.0#
								End Select
						End Select

					Case 3
						' Length 3 works like length 2 for bodice sections. Lower sections then
						' subtract FinLength on top of the hem shape's own drop.
						Select Case giComponentFlag
							Case DEFAULT_FLAG, B_SECTION, W_SECTION
								FrontFinLength = udtSetting.RaiseWaist
								SideFrontFinLength = udtSetting.RaiseWaist
								BackFinLength = udtSetting.RaiseWaist
								SideBackFinLength = udtSetting.RaiseWaist
							Case Else
								Select Case udtStyle.HemShape
									Case 3
										' With FinLength 20 and FrontHemDepth 2, centre front
										' becomes -22 while the back and side front become -20.
										' SideBackFinLength keeps its incoming value.
										FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										BackFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
									Case 9
										FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideFrontFinLength = -udtSetting.FinLength
										SideBackFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
									Case modSheathShapes.TAPER, modSheathShapes.GODET
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
										BackFinLength = -udtSetting.FinLength
										SideBackFinLength = -udtSetting.FinLength
									Case 6, 7
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
										BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideBackFinLength = -udtSetting.FinLength
									Case 10
										' With KneeDepth 4, the front offsets are -(4 - 2) = -2
										' and the back offsets are -(4 + 3) = -7.
										FrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2.0#))
										SideFrontFinLength = -(udtSetting.KneeDepth - (udtSetting.KneeDepth / 2.0#))
										HemAllowance = udtSetting.SeamAll
										BackFinLength = -(udtSetting.KneeDepth + 3.0#)
										SideBackFinLength = -(udtSetting.KneeDepth + 3.0#)
									Case Else
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										' Only this fallback uses HemWidth. Every shaped hem above
										' uses SeamAll.
										HemAllowance = udtSetting.HemWidth
										BackFinLength = -udtSetting.FinLength
										SideBackFinLength = -udtSetting.FinLength

								End Select
						End Select
					Case 4
						Select Case giComponentFlag
							Case DEFAULT_FLAG, B_SECTION, W_SECTION
								' At length 4, bodice sections take their front and back depths
								' separately from the front and back waist styles. A style that is
								' not listed leaves that side's values unchanged.
								Select Case udtStyle.FWaistStyle
									Case USTYLEDRAWCLOSED
										' A drawn-closed waist sits HipDepth - RaiseWaist down.
										' With HipDepth 8 and RaiseWaist 1, the result is -7.
										FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
										SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
									Case USTYLECONTOUR
										' A contour waist shortens the centre front by
										' CfWaistDepth. With 8, 1 and 2, the result is -5, while
										' the side stays at -7.
										FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
										SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
									Case USTYLEELASTICINSERT
										' An elastic insert lengthens the centre front instead.
										' With 8, 1 and 2, the result is -9.
										FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
										SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
								End Select

								Select Case udtStyle.BWaistStyle
									Case USTYLEDRAWCLOSED
										BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
										SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
									Case USTYLECONTOUR
										BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
										SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
									Case USTYLEELASTICINSERT
										BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
										SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
								End Select
								' Any result at or above zero, including a value left unchanged by
								' an unlisted waist style, is forced to -0.5 so the centre hem
								' stays below Y = 0. The side lengths are not clamped.
								If FrontFinLength >= 0.0# Then FrontFinLength = -0.5
								If BackFinLength >= 0.0# Then BackFinLength = -0.5
								HemAllowance = udtSetting.SeamAll
							Case L_SECTION
								Select Case udtStyle.HemShape
									Case 3
										FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
									' BackFinLength copies the front value computed two lines
									' above, so the front must be assigned first.
									' SideBackFinLength is not set here.
									Case 9
										FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
										BackFinLength = FrontFinLength
									Case modSheathShapes.TAPER, modSheathShapes.GODET
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
										BackFinLength = -udtSetting.FinLength
										SideBackFinLength = -udtSetting.FinLength
									Case 6, 7
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideBackFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
									Case 8
										FrontFinLength = -(udtSetting.FinLength * 2)
										SideFrontFinLength = -(udtSetting.FinLength * 2)
										HemAllowance = udtSetting.SeamAll
										BackFinLength = -(udtSetting.FinLength * 2)
										SideBackFinLength = -(udtSetting.FinLength * 2)
									Case Else
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										BackFinLength = -udtSetting.FinLength
										SideBackFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.HemWidth
								End Select
						End Select
				End Select
			Case gtSkirt
				Select Case udtStyle.HemShape
					Case 3
						' Skirts use the same shape table as dress length 1, with no FinLength
						' term. The side points stay at zero.
						FrontFinLength = -udtSetting.FrontHemDepth
						SideFrontFinLength = 0.0#
						HemAllowance = udtSetting.SeamAll
						BackFinLength = 0.0#
						SideBackFinLength = 0.0#
					Case 9
						FrontFinLength = -udtSetting.FrontHemDepth
						SideFrontFinLength = 0.0#
						HemAllowance = udtSetting.SeamAll
						BackFinLength = FrontFinLength
						SideBackFinLength = 0.0#
					Case modSheathShapes.TAPER, modSheathShapes.GODET
						FrontFinLength = 0.0#
						SideFrontFinLength = 0.0#
						HemAllowance = udtSetting.SeamAll
						BackFinLength = 0.0#
						SideBackFinLength = 0.0#
					Case 6, 7
						FrontFinLength = 0.0#
						SideFrontFinLength = 0.0#
						HemAllowance = udtSetting.SeamAll
						BackFinLength = -udtSetting.FrontHemDepth
						SideBackFinLength = 0.0#
					Case 8
						FrontFinLength = -(udtSetting.FinLength * 2)
						SideFrontFinLength = -(udtSetting.FinLength * 2)
						HemAllowance = udtSetting.SeamAll
						BackFinLength = -(udtSetting.FinLength * 2)
						SideBackFinLength = -(udtSetting.FinLength * 2)
					' Unshaped skirts keep every offset at zero and take HemWidth as the hem
					' allowance.
					Case Else
						FrontFinLength = 0.0#
						SideFrontFinLength = 0.0#
						BackFinLength = 0.0#
						SideBackFinLength = 0.0#
						HemAllowance = udtSetting.HemWidth
				End Select
			Case gtJumpsuit
				Select Case udtStyle.ULength
					Case 2
						' In jumpsuits, length 2 raises all four points by RaiseWaist and length 1
						' lowers them by Blousing.
						FrontFinLength = udtSetting.RaiseWaist
						SideFrontFinLength = udtSetting.RaiseWaist
						BackFinLength = udtSetting.RaiseWaist
						SideBackFinLength = udtSetting.RaiseWaist
					Case 1
						FrontFinLength = -udtSetting.Blousing
						SideFrontFinLength = -udtSetting.Blousing
						BackFinLength = -udtSetting.Blousing
						SideBackFinLength = -udtSetting.Blousing
					Case Else
						' Any other jumpsuit length drops the centre front and centre back by half
						' the hip depth. With HipDepth 8, both become -4. The side lengths keep
						' their incoming values.
						FrontFinLength = -(udtSetting.HipDepth / 2.0#)
						BackFinLength = -(udtSetting.HipDepth / 2.0#)
				End Select
				' Every jumpsuit branch uses SeamAll as the hem allowance.
				HemAllowance = udtSetting.SeamAll

			Case Else

				' Other garment types always subtract FinLength, and the hem shape adds
				' FrontHemDepth or doubles the depth as in the dress tables.
				Select Case udtStyle.HemShape
					Case 3
						FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
						SideFrontFinLength = -udtSetting.FinLength
						HemAllowance = udtSetting.SeamAll
						BackFinLength = -udtSetting.FinLength
						SideBackFinLength = -udtSetting.FinLength
					Case 9
						FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
						SideFrontFinLength = -udtSetting.FinLength
						HemAllowance = udtSetting.SeamAll
						BackFinLength = FrontFinLength
						SideBackFinLength = -udtSetting.FinLength
					Case modSheathShapes.TAPER, modSheathShapes.GODET
						FrontFinLength = -udtSetting.FinLength
						SideFrontFinLength = -udtSetting.FinLength
						HemAllowance = udtSetting.SeamAll
						BackFinLength = -udtSetting.FinLength
						SideBackFinLength = -udtSetting.FinLength
					Case 6, 7
						FrontFinLength = -udtSetting.FinLength
						SideFrontFinLength = -udtSetting.FinLength
						HemAllowance = udtSetting.SeamAll
						BackFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
						SideBackFinLength = -udtSetting.FinLength
					Case 8
						FrontFinLength = -(udtSetting.FinLength * 2)
						SideFrontFinLength = -(udtSetting.FinLength * 2)
						HemAllowance = udtSetting.SeamAll
						BackFinLength = -(udtSetting.FinLength * 2)
						SideBackFinLength = -(udtSetting.FinLength * 2)
					Case Else
						FrontFinLength = -udtSetting.FinLength
						SideFrontFinLength = -udtSetting.FinLength
						BackFinLength = -udtSetting.FinLength
						SideBackFinLength = -udtSetting.FinLength

						' The allowance is chosen by the style's text name. "Sweatshirt" and any
						' positive HemlineTreatment use SeamAll, and everything else uses
						' HemWidth.
						Select Case udtStyleText.UStyle
							Case "Sweatshirt"
								HemAllowance = udtSetting.SeamAll
							Case Else
								If udtStyle.HemlineTreatment > 0 Then
									HemAllowance = udtSetting.SeamAll
								Else
									HemAllowance = udtSetting.HemWidth
								End If
						End Select
				End Select
		End Select
	End Sub

	''' <summary>
	''' Draws a front sheath princess hem for both the lining and the underlining, then the side
	''' princess seam curving into a shirt-tail hem. The hem depth is FinLength plus CfExtension
	''' below Y = 0. Whether the hem falls above or below the lower dart tip decides how the dart
	''' legs end.
	''' </summary>
	Friend Sub NEWSheathPrincessShirtTailHemShapeFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, FHip As Double)
		FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
		HemAllowance = udtSetting.SeamAll

		' The lower dart tip lies at the dart's X, LFDartLength below Y = 0.
		LDartPoint.X = DartPoint.X
		LDartPoint.Y = -udtSetting.LFDartLength
		'Front Lining
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		' A hem at or above the dart tip cuts the dart leg where it crosses the hem line.
		' Otherwise the leg runs to the tip, gets a marking, and continues straight down to the
		' hem. With FinLength 10, CfExtension 1 and LFDartLength 7, the hem is at -11, below -7,
		' so the second branch runs.
		If FrontFinLength >= -udtSetting.LFDartLength Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = -FHip
			P1.Y = FrontFinLength
			' P0 to P1 is the horizontal hem line from centre front out to -FHip, and Int1 is
			' where the right dart leg meets it.
			FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistRightDart, Int1)
		Else
			AddLineBP(WaistRightDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
			AddLineBP(dpP0, LDartPoint)
		End If
		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength
		dpP1.X = LDartPoint.X
		dpP1.Y = FrontFinLength
		' The finished hemline runs from centre front to the dart's X.
		DrawHemline(dpP0, dpP1)

		' The turn-back is drawn only for a positive allowance. It steps SeamAll in from the dart,
		' goes down HemAllowance, and runs back to centre front.
		If udtSetting.SeamAll > 0.0# Then
			dpP0.X = LDartPoint.X - udtSetting.SeamAll
			dpP0.Y = FrontFinLength
			dpP1.X = LDartPoint.X - udtSetting.SeamAll
			dpP1.Y = FrontFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
			dpP0.X = LDartPoint.X - udtSetting.SeamAll
			dpP0.Y = FrontFinLength - HemAllowance
			dpP1.X = 0.0#
			dpP1.Y = FrontFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
		End If

		'Underlining
		gActiveCAD.SetLayer(-1, lyUSFront)
		gActiveCAD.SetColor(-1, colUSFront)
		' The same depth test repeats for the underlining, which uses the left dart leg so that
		' each layer closes its own side of the dart.
		If FrontFinLength >= -udtSetting.LFDartLength Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = -FHip
			P1.Y = FrontFinLength
			FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistLeftDart, Int1)
		Else
			AddLineBP(WaistLeftDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
			AddLineBP(dpP0, LDartPoint)
		End If

		'Princess Seam
		dpP1.X = -(FHip + 0.5)
		dpP1.Y = FrontFinLength
		LegLength = LINELENGTH(FSideWaist, dpP1)
		Locate(dpP1, FSideWaist, LegLength / 3, P0)
		AddLineBP(FSideWaist, P0)
		LegLength = LINELENGTH(dpP1, P0)
		Locate(dpP1, FSideWaist, LegLength / 2, P5)
		Locate(P0, FSideWaist, 0.5, P1)
		LinePt(P0, P1, 0.5, -gdRAngle, P2)

		'Front Lining
		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength
		dpP1.X = -(FHip + 0.5)
		dpP1.Y = FrontFinLength
		LegLength = LINELENGTH(dpP0, dpP1)
		' P3 and P4 divide the hem line into thirds. P3 then takes the dart's X, so the curve ends
		' at the dart.
		Locate(dpP0, dpP1, LegLength / 3, P3)
		Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)
		P3.X = LDartPoint.X
		' The shirt-tail curve goes from P0 down to dpP2, which has the X of P4 and the height of
		' P5. It then arcs through a point a quarter unit outside the dart at the hem, ending at
		' P3.
		dpP2.X = P4.X
		dpP2.Y = P5.Y
		dpP1.X = P3.X - 0.25
		dpP1.Y = FrontFinLength
		AddLineBP(dpP2, P0)
		AddArcBP(dpP2, dpP1, P3)
	End Sub

	''' <summary>
	''' Back counterpart of the front sheath princess routine. Centre back is at -gdBodyWidth, the
	''' hem depth is FinLength with no extension, and offsets point toward X = 0. The lining here
	''' uses the left dart leg and the backing uses the right.
	''' </summary>
	Friend Sub NEWSheathPrincessShirtTailHemShapeBack(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
		BackFinLength = -(udtSetting.FinLength)
		HemAllowance = udtSetting.SeamAll

		LDartPoint.X = BUDartPoint.X
		' The lower back dart tip is LBDartLength below Y = 0, at the upper dart's X.
		LDartPoint.Y = -(udtSetting.LBDartLength)
		'Back Lining
		gActiveCAD.SetLayer(-1, lyUBack)
		gActiveCAD.SetColor(-1, colUBack)
		' The comparison is strict, unlike the front routine. A hem exactly level with the dart
		' tip takes the branch that draws the full leg and the marking.
		If BackFinLength > -udtSetting.LBDartLength Then
			P0.X = -gdBodyWidth
			P0.Y = BackFinLength
			P1.X = -BHip
			P1.Y = BackFinLength
			FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistLeftDart, Int1)
		Else
			AddLineBP(WaistLeftDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = BackFinLength
			AddLineBP(dpP0, LDartPoint)
		End If
		' The finished back hem runs from centre back to the dart's X.
		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength
		dpP1.X = LDartPoint.X
		dpP1.Y = BackFinLength
		DrawHemline(dpP0, dpP1)

		If udtSetting.SeamAll > 0.0# Then
			' On the back the turn-back steps SeamAll toward X = 0, because the piece lies to the
			' left of the dart.
			dpP0.X = LDartPoint.X + udtSetting.SeamAll
			dpP0.Y = BackFinLength
			dpP1.X = LDartPoint.X + udtSetting.SeamAll
			dpP1.Y = BackFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
			dpP0.X = LDartPoint.X + udtSetting.SeamAll
			dpP0.Y = BackFinLength - HemAllowance
			dpP1.X = -gdBodyWidth
			dpP1.Y = BackFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
		End If

		'Backing
		gActiveCAD.SetLayer(-1, lyUSBack)
		gActiveCAD.SetColor(-1, colUSBack)
		' The backing repeats the depth test with the right dart leg.
		If BackFinLength > -udtSetting.LBDartLength Then
			P0.X = -gdBodyWidth
			P0.Y = BackFinLength
			P1.X = -BHip
			P1.Y = BackFinLength
			FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistRightDart, Int1)
		Else
			AddLineBP(WaistRightDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = BackFinLength
			AddLineBP(dpP0, LDartPoint)
		End If

		'Princess Seam
		BSideWaist.X = BSideWaist.X
		' The back side seam ends BHip in from centre back at hem level.
		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = BackFinLength
		LegLength = LINELENGTH(BSideWaist, dpP1)
		Locate(dpP1, BSideWaist, LegLength / 3, P0)
		AddLineBP(BSideWaist, P0)
		LegLength = LINELENGTH(dpP1, P0)
		Locate(dpP1, BSideWaist, LegLength / 2, P5)
		Locate(P0, BSideWaist, 0.5, P1)
		' The perpendicular offset uses +gdRAngle here and -gdRAngle on the front, which mirrors
		' the construction.
		LinePt(P0, P1, 0.5, gdRAngle, P2)

		'Back Lining
		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength
		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = BackFinLength
		' P3 and P4 divide the back hem into thirds from centre back, and dpP2 drops from P4's X
		' to P5's height.
		LegLength = LINELENGTH(dpP0, dpP1)
		Locate(dpP0, dpP1, LegLength / 3, P3)
		Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)
		dpP2.X = P4.X
		dpP2.Y = P5.Y
		dpP1.X = LDartPoint.X + 0.25
		dpP1.Y = BackFinLength
		dpP0.X = LDartPoint.X
		dpP0.Y = BackFinLength
		' The curve runs from P0 down to dpP2, then arcs from the dart at the hem, through a point
		' a quarter unit toward the side, to dpP2.
		AddLineBP(P0, dpP2)
		AddArcBP(dpP0, dpP1, dpP2)
	End Sub

	''' <summary>
	''' Skirt front princess shirt-tail hem. Its geometry and layers match the sheath front routine
	''' step for step, so a change to one usually needs the same change in the other.
	''' </summary>
	Friend Sub NEWSkirtPrincessShirtTailHemShapeFront(ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, FHip As Double)
		FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
		HemAllowance = udtSetting.SeamAll

		LDartPoint.X = DartPoint.X
		LDartPoint.Y = -udtSetting.LFDartLength
		'Front Lining
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		' The hem is at or above the lower dart tip when FinLength + CfExtension is no more than
		' LFDartLength. In that case the right leg is clipped at the hem.
		If FrontFinLength >= -udtSetting.LFDartLength Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = -FHip
			P1.Y = FrontFinLength
			FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistRightDart, Int1)
		Else
			AddLineBP(WaistRightDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
			AddLineBP(dpP0, LDartPoint)
		End If
		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength
		dpP1.X = LDartPoint.X
		dpP1.Y = FrontFinLength
		DrawHemline(dpP0, dpP1)

		' The turn-back lines use HemAllowance, which was set to SeamAll above, so they are
		' skipped when the allowance is zero.
		If udtSetting.SeamAll > 0.0# Then
			dpP0.X = LDartPoint.X - udtSetting.SeamAll
			dpP0.Y = FrontFinLength
			dpP1.X = LDartPoint.X - udtSetting.SeamAll
			dpP1.Y = FrontFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
			dpP0.X = LDartPoint.X - udtSetting.SeamAll
			dpP0.Y = FrontFinLength - HemAllowance
			dpP1.X = 0.0#
			dpP1.Y = FrontFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
		End If

		'Underlining
		gActiveCAD.SetLayer(-1, lyUSFront)
		gActiveCAD.SetColor(-1, colUSFront)
		' The underlining pass uses the left dart leg, on layer lyUSFront.
		If FrontFinLength >= -udtSetting.LFDartLength Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = -FHip
			P1.Y = FrontFinLength
			FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistLeftDart, Int1)
		Else
			AddLineBP(WaistLeftDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
			AddLineBP(dpP0, LDartPoint)
		End If

		'Princess Seam
		dpP1.X = -(FHip + 0.5)
		dpP1.Y = FrontFinLength
		LegLength = LINELENGTH(FSideWaist, dpP1)
		Locate(dpP1, FSideWaist, LegLength / 3, P0)
		AddLineBP(FSideWaist, P0)
		LegLength = LINELENGTH(dpP1, P0)
		Locate(dpP1, FSideWaist, LegLength / 2, P5)
		Locate(P0, FSideWaist, 0.5, P1)
		LinePt(P0, P1, 0.5, -gdRAngle, P2)

		'Front Lining
		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength
		dpP1.X = -(FHip + 0.5)
		dpP1.Y = FrontFinLength
		LegLength = LINELENGTH(dpP0, dpP1)
		' P3 and P4 are the one-third and two-thirds points of the hem line. P3's X is replaced by
		' the dart's X.
		Locate(dpP0, dpP1, LegLength / 3, P3)
		Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)
		P3.X = LDartPoint.X
		dpP2.X = P4.X
		dpP2.Y = P5.Y
		dpP1.X = P3.X - 0.25
		dpP1.Y = FrontFinLength
		AddLineBP(dpP2, P0)
		AddArcBP(dpP2, dpP1, P3)
	End Sub

	''' <summary>
	''' Skirt back princess shirt-tail hem, matching the sheath back routine step for step, with
	''' centre back at -gdBodyWidth.
	''' </summary>
	Friend Sub NEWSkirtPrincessShirtTailHemShapeBack(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
		BackFinLength = -(udtSetting.FinLength)
		HemAllowance = udtSetting.SeamAll

		LDartPoint.X = BUDartPoint.X
		LDartPoint.Y = -(udtSetting.LBDartLength)
		'Back Lining
		gActiveCAD.SetLayer(-1, lyUBack)
		gActiveCAD.SetColor(-1, colUBack)
		' A strict comparison, as in the sheath back routine. An equal depth draws the full dart
		' leg with its marking.
		If BackFinLength > -udtSetting.LBDartLength Then
			P0.X = -gdBodyWidth
			P0.Y = BackFinLength
			P1.X = -BHip
			P1.Y = BackFinLength
			FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistLeftDart, Int1)
		Else
			AddLineBP(WaistLeftDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = BackFinLength
			AddLineBP(dpP0, LDartPoint)
		End If
		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength
		dpP1.X = LDartPoint.X
		dpP1.Y = BackFinLength
		DrawHemline(dpP0, dpP1)

		' The turn-back steps SeamAll toward X = 0 from the dart and drops by HemAllowance.
		If udtSetting.SeamAll > 0.0# Then
			dpP0.X = LDartPoint.X + udtSetting.SeamAll
			dpP0.Y = BackFinLength
			dpP1.X = LDartPoint.X + udtSetting.SeamAll
			dpP1.Y = BackFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
			dpP0.X = LDartPoint.X + udtSetting.SeamAll
			dpP0.Y = BackFinLength - HemAllowance
			dpP1.X = -gdBodyWidth
			dpP1.Y = BackFinLength - HemAllowance
			DrawHemline(dpP0, dpP1)
		End If

		'Backing
		gActiveCAD.SetLayer(-1, lyUSBack)
		gActiveCAD.SetColor(-1, colUSBack)
		' The backing uses the right dart leg.
		If BackFinLength > -udtSetting.LBDartLength Then
			P0.X = -gdBodyWidth
			P0.Y = BackFinLength
			P1.X = -BHip
			P1.Y = BackFinLength
			FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistRightDart, Int1)
		Else
			AddLineBP(WaistRightDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = BackFinLength
			AddLineBP(dpP0, LDartPoint)
		End If

		'Princess Seam
		BSideWaist.X = BSideWaist.X
		' The hem end of the back side seam sits BHip in from centre back.
		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = BackFinLength
		LegLength = LINELENGTH(BSideWaist, dpP1)
		Locate(dpP1, BSideWaist, LegLength / 3, P0)
		AddLineBP(BSideWaist, P0)
		LegLength = LINELENGTH(dpP1, P0)
		Locate(dpP1, BSideWaist, LegLength / 2, P5)
		Locate(P0, BSideWaist, 0.5, P1)
		LinePt(P0, P1, 0.5, gdRAngle, P2)

		'Back Lining
		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength
		dpP1.X = -(gdBodyWidth - BHip)
		dpP1.Y = BackFinLength
		LegLength = LINELENGTH(dpP0, dpP1)
		Locate(dpP0, dpP1, LegLength / 3, P3)
		Locate(dpP0, dpP1, (LegLength / 3) * 2, P4)
		dpP2.X = P4.X
		dpP2.Y = P5.Y
		' The arc starts at the dart at hem level and passes a quarter unit to its right before
		' reaching dpP2.
		dpP1.X = LDartPoint.X + 0.25
		dpP1.Y = BackFinLength
		dpP0.X = LDartPoint.X
		dpP0.Y = BackFinLength
		AddLineBP(P0, dpP2)
		AddArcBP(dpP0, dpP1, dpP2)
	End Sub

	''' <summary>
	''' Draws a weskit front side seam and a pointed centre-front hem. The parameters hide the
	''' module fields of the same names, while DartPoint here is the module field, set from the bust
	''' point measurement. With WaistFit WEST_FRONT, the side is a single line from armhole depth to
	''' side hem.
	''' </summary>
	Friend Sub NEWWeskitHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		FrontFinLength = -(udtSetting.FinLength)
		DartPoint.X = udtMeas.BustPoint

		' Otherwise the side shape depends on whether the hem lies above the dart tip, above the
		' hip depth, or below both.
		If udtStyle.WaistFit = WEST_FRONT Then
			AddLineBP(FArmDepth, FSideHem)
		Else
			'Draw Left Side
			If FrontFinLength >= -udtSetting.LFDartLength Then
				' dpP1 sits a quarter unit above the hem at hip X and serves as the middle of the
				' side arc.
				dpP1.X = FSideHip.X
				dpP1.Y = FrontFinLength + 0.25
				' The side is straight when the waist lies left of that point or within 0.1 of its
				' X. Only a clear outward difference is drawn as an arc. With waist X -8 and hip X
				' -9, the difference is 1, so an arc is drawn.
				If FSideWaist.X < dpP1.X Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					If Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
						AddLineBP(FSideWaist, FSideHem)
					Else
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			ElseIf FrontFinLength >= -udtSetting.HipDepth Then
				dpP1.X = FSideHip.X
				dpP1.Y = FrontFinLength + 0.25
				If FSideWaist.X < dpP1.X Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					If Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
						AddLineBP(FSideWaist, FSideHem)
					Else
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			Else
				' A hem below hip depth curves from waist to hip, and then runs straight from hip
				' to hem.
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				If FSideWaist.X < FSideHip.X Then
					AddLineBP(FSideWaist, FSideHip)
				Else
					If Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
						AddLineBP(FSideWaist, FSideHip)
					Else
						AddArcBP(FSideWaist, dpP1, FSideHip)
					End If
				End If
				AddLineBP(FSideHip, FSideHem)
			End If

			AddLineBP(FArmDepth, FSideWaist)
		End If

		' The point sits 3 below the hem at the bust point's X. One line joins it to centre front
		' at hem level, and an arc joins it to the side hem. With FinLength 10, centre front is at
		' -10 and the point is at -13.
		dpP0.X = -DartPoint.X
		dpP0.Y = FrontFinLength - 3.0#
		dpP1.X = -DartPoint.X + 0.125
		dpP1.Y = FrontFinLength + 0.25 - 3.0#
		dpP2.X = 0.0#
		dpP2.Y = FrontFinLength
		AddLineBP(dpP0, dpP2)
		' The arc's middle point lies a quarter unit toward the side and a quarter unit above the
		' point.
		dpP0.X = -(DartPoint.X)
		dpP0.Y = FrontFinLength - 3.0#
		dpP1.X = -DartPoint.X - 0.25
		dpP1.Y = FrontFinLength + 0.25 - 3.0#
		AddArcBP(dpP0, dpP1, FSideHem)

	End Sub

	''' <summary>
	''' Draws a weskit princess front. The lining pass uses the right dart leg and the pointed hem,
	''' and the underlining pass uses the side piece and the left dart leg. The dart legs stop at
	''' the hem, or at the dart tip when the hem lies below hip depth. FSideHem is recomputed on the
	''' side curve, and the caller sees the new value.
	''' </summary>
	Friend Sub NEWWeskitPrincessHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		FrontFinLength = -(udtSetting.FinLength)
		HemAllowance = udtSetting.SeamAll

		LDartPoint.X = DartPoint.X
		LDartPoint.Y = -udtSetting.LFDartLength
		'Front Lining
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		If FrontFinLength >= -udtSetting.LFDartLength Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = FSideHip.X
			P1.Y = FrontFinLength
			FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistRightDart, Int1)
		ElseIf FrontFinLength >= -udtSetting.HipDepth Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = FSideHip.X
			P1.Y = FrontFinLength
			FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
			Int1.X = DartPoint.X
			AddLineBP(WaistRightDart, Int1)
		Else
			AddLineBP(WaistRightDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
			AddLineBP(dpP0, LDartPoint)
		End If

		' The centre-front point lies 3 below the hem at the dart's X. It joins centre front at
		' hem level, and a vertical line closes it up to the hem at the dart.
		dpP0.X = DartPoint.X
		dpP0.Y = FrontFinLength - 3.0#
		dpP1.X = DartPoint.X + 0.25
		dpP1.Y = FrontFinLength + 0.25 - 3.0#
		dpP2.X = 0.0#
		dpP2.Y = FrontFinLength
		AddLineBP(dpP0, dpP2)
		dpP0.X = DartPoint.X
		dpP0.Y = FrontFinLength
		dpP1.X = DartPoint.X
		dpP1.Y = FrontFinLength - 3.0#
		AddLineBP(dpP0, dpP1)

		'Underlining
		gActiveCAD.SetLayer(-1, lyUSFront)
		gActiveCAD.SetColor(-1, colUSFront)
		' The side piece starts with the line from armhole depth to the side waist.
		AddLineBP(FArmDepth, FSideWaist)
		'Princess Seam
		If FrontFinLength >= -udtSetting.LFDartLength Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = FSideHip.X
			P1.Y = FrontFinLength
			FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
			AddLineBP(WaistLeftDart, Int1)
		ElseIf FrontFinLength >= -udtSetting.HipDepth Then
			P0.X = 0.0#
			P0.Y = FrontFinLength
			P1.X = FSideHip.X
			P1.Y = FrontFinLength
			FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
			' LDartPoint.X equals DartPoint.X here, so both layers snap to the same X.
			Int1.X = LDartPoint.X
			AddLineBP(WaistLeftDart, Int1)
		Else
			AddLineBP(WaistLeftDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
			AddLineBP(dpP0, LDartPoint)
		End If

		If udtStyle.WaistFit = WEST_FRONT Then
			AddLineBP(FArmDepth, FSideHem)
		Else
			AddLineBP(FArmDepth, FSideWaist)
			If FrontFinLength >= -udtSetting.LFDartLength Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				' LocatePtArc finds the side hem on the curve through waist, hip and the raised
				' hip point, using the hem depth as a distance. Its Y is then forced onto the hem
				' line.
				LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				If FSideWaist.X < dpP1.X Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					If Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
						AddLineBP(FSideWaist, FSideHem)
					Else
						' The arc's middle point moves to a quarter unit above the new side hem
						' before the arc is drawn.
						dpP1.X = FSideHem.X
						dpP1.Y = FSideHem.Y + 0.25
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			ElseIf FrontFinLength >= -udtSetting.HipDepth Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				If FSideWaist.X < dpP1.X Then
					AddLineBP(FSideWaist, FSideHem)
				Else
					If Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
						AddLineBP(FSideWaist, FSideHem)
					Else
						dpP1.X = FSideHem.X
						dpP1.Y = FSideHem.Y + 0.25
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			Else
				' A hem below hip depth keeps the curve from waist to hip, adds a straight line to
				' the hem, and notches the hip a quarter unit outward.
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				If FSideWaist.X < dpP1.X Then
					AddLineBP(FSideWaist, FSideHip)
				Else
					If Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
						AddLineBP(FSideWaist, FSideHip)
					Else
						AddArcBP(FSideWaist, dpP1, FSideHip)
					End If
				End If
				AddLineBP(FSideHip, FSideHem)
				dpP1.X = FSideHip.X + 0.25
				dpP1.Y = FSideHip.Y
				DrawNotch(FSideHip, dpP1)
			End If
		End If
		' The side piece's point is 3 below the hem at the dart's X, and arcs to the side hem. The
		' vertical line closes it back to hem level.
		dpP0.X = LDartPoint.X
		dpP0.Y = FrontFinLength - 3.0#
		dpP1.X = LDartPoint.X - 0.25
		dpP1.Y = FrontFinLength + 0.25 - 3.0#
		AddArcBP(dpP0, dpP1, FSideHem)
		dpP0.X = LDartPoint.X
		dpP0.Y = FrontFinLength - 3.0#
		dpP1.X = LDartPoint.X
		dpP1.Y = FrontFinLength
		AddLineBP(dpP0, dpP1)

	End Sub

	''' <summary>
	''' Draws a V-hem front side seam and the V line. The hem allowance is taken from HemWidth. The
	''' parameters hide the module fields of the same names. Only WaistFit values 1 and 2 allow a
	''' curved side seam, and other fits get straight lines.
	''' </summary>
	Friend Sub NEWVHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		FrontFinLength = -(udtSetting.FinLength)
		HemAllowance = udtSetting.HemWidth

		If udtStyle.WaistFit = WEST_FRONT Then
			AddLineBP(FArmDepth, FSideHem)
		Else

			' For hems above hip depth, LocatePtArc finds the side hem along the waist-hip curve,
			' and its Y is then forced onto the hem line, so the caller's FSideHem changes.
			If FrontFinLength >= -udtSetting.LFDartLength Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				' The side is drawn straight when the waist lies left of the side hem or within
				' 0.1 of its X. Otherwise it arcs through a point a quarter unit above the side
				' hem.
				If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
					If FSideWaist.X < FSideHem.X Then
						AddLineBP(FSideWaist, FSideHem)
					Else
						If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
							AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					End If
				Else
					AddLineBP(FSideWaist, FSideHem)
				End If
			ElseIf FrontFinLength >= -udtSetting.HipDepth Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
					If FSideWaist.X < FSideHem.X Then
						AddLineBP(FSideWaist, FSideHem)
					Else
						If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
							AddLineBP(FSideWaist, FSideHem)
						Else
							dpP1.X = FSideHem.X
							dpP1.Y = FSideHem.Y + 0.25
							AddArcBP(FSideWaist, dpP1, FSideHem)
						End If
					End If
				Else
					AddLineBP(FSideWaist, FSideHem)
				End If
			Else
				' For deep hems the side runs from waist to hip, curved only for WaistFit 1 or 2.
				' It is then extended straight from hip to hem.
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
					If FSideWaist.X < FSideHem.X Then
						AddLineBP(FSideWaist, FSideHip)
					Else
						If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
							AddLineBP(FSideWaist, FSideHip)
						Else
							AddArcBP(FSideWaist, dpP1, FSideHip)
						End If
					End If
				Else
					AddLineBP(FSideWaist, FSideHip)
				End If
				AddLineBP(FSideHip, FSideHem)
			End If
			AddLineBP(FArmDepth, FSideWaist)
		End If

		' The V runs from a point 3 below the hem at centre front to the side hem. With FinLength
		' 20, the V point is at -23.
		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength - 3.0#
		AddLineBP(dpP0, FSideHem)
		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength
		dpP1.X = 0.0#
		dpP1.Y = FrontFinLength - 3.0# - udtSetting.SeamAll
	End Sub

	''' <summary>
	''' Returns the waist-level front and back offsets through ByRef arguments that hide the module
	''' fields. Dress and jumpsuit length 1 gives zero, and lengths 2 and 3 give RaiseWaist. Any
	''' other length leaves both arguments unchanged.
	''' </summary>
	Friend Sub NEWGetDressWaistLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)
		Select Case giGarmentType
			Case gtDress, gtJumpsuit
				Select Case udtStyle.ULength
					Case 1
						FrontFinLength = 0.0#
						BackFinLength = 0.0#
					Case 2, 3
						FrontFinLength = udtSetting.RaiseWaist
						BackFinLength = udtSetting.RaiseWaist
				End Select
			Case Else
				' For other garments a belted side adds the belt width to the raise. With
				' BeltWidth 1.5 and RaiseWaist 0.5, the result is 2.
				If udtStyle.BeltedFront Then
					FrontFinLength = udtSetting.BeltWidth + udtSetting.RaiseWaist
				Else
					FrontFinLength = udtSetting.RaiseWaist
				End If

				If udtStyle.BeltedBack Then
					BackFinLength = udtSetting.BeltWidth + udtSetting.RaiseWaist
				Else
					BackFinLength = udtSetting.RaiseWaist
				End If
		End Select
	End Sub

	''' <summary>
	''' Sets the front centre hem and side hem points. It first fills the module length fields
	''' through GetSkirtFinLength, and only the length 3, length 4 and skirt branches read them. A
	''' garment type or dress length not listed leaves both points unchanged.
	''' </summary>
	Friend Sub NEWCalcFrontDropSkirtHemline(ByRef CfHem As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		Select Case giGarmentType
			Case gtDress
				Select Case udtStyle.ULength
					' Dress lengths 0 to 2 ignore the computed lengths. Centre front drops by
					' FrontHemDepth for hem shape 3 and by CfExtension otherwise, and the side hem
					' stays at Y = 0.
					Case 0, 1, 2
						Select Case udtStyle.HemShape
							Case 3
								CfHem.X = 0.0#
								CfHem.Y = -udtSetting.FrontHemDepth
							Case Else
								CfHem.X = 0.0#
								CfHem.Y = -udtSetting.CfExtension
						End Select

						' A DEGREE3 sweep moves the side hem 1 unit from the hip's X: +1 for the
						' left body side and -1 for the right. Any other side value leaves
						' FSideHem as passed in.
						If udtStyle.HemlineSweep = DEGREE3 Then
							Select Case giFBodySide
								Case BODYLEFTSIDE
									FSideHem.X = FSideHip.X + 1.0#
									FSideHem.Y = 0.0#
								Case BODYRIGHTSIDE
									FSideHem.X = FSideHip.X - 1.0#
									FSideHem.Y = 0.0#
							End Select
						Else
							FSideHem.X = FSideHip.X
							FSideHem.Y = 0.0#
						End If
					Case 3
						CfHem.X = 0.0#
						' Length 3 adds RaiseWaist back to the finish length. With FrontFinLength
						' -20, RaiseWaist 1 and CfExtension 0.5, centre front is at -19.5.
						CfHem.Y = FrontFinLength + udtSetting.RaiseWaist - udtSetting.CfExtension
						If udtStyle.HemlineSweep = DEGREE3 Then
							Select Case giFBodySide
								Case BODYLEFTSIDE
									FSideHem.X = FSideHip.X + 1.0#
									FSideHem.Y = SideFrontFinLength + udtSetting.RaiseWaist
								Case BODYRIGHTSIDE
									FSideHem.X = FSideHip.X - 1.0#
									FSideHem.Y = SideFrontFinLength + udtSetting.RaiseWaist
							End Select
						Else
							FSideHem.X = FSideHip.X
							FSideHem.Y = SideFrontFinLength + udtSetting.RaiseWaist
						End If
					Case 4
						CfHem.X = 0.0#
						' Length 4 uses the finish lengths directly. Only centre front subtracts
						' CfExtension.
						CfHem.Y = FrontFinLength - udtSetting.CfExtension
						If udtStyle.HemlineSweep = DEGREE3 Then
							Select Case giFBodySide
								Case BODYLEFTSIDE
									FSideHem.X = FSideHip.X + 1.0#
									FSideHem.Y = SideFrontFinLength
								Case BODYRIGHTSIDE
									FSideHem.X = FSideHip.X - 1.0#
									FSideHem.Y = SideFrontFinLength
							End Select
						Else
							FSideHem.X = FSideHip.X
							FSideHem.Y = SideFrontFinLength
						End If
				End Select
			Case gtSkirt
				CfHem.X = 0.0#
				' A skirt's centre front uses the finish length and extension, while its side hem
				' always stays at Y = 0.
				CfHem.Y = FrontFinLength - udtSetting.CfExtension
				If udtStyle.HemlineSweep = DEGREE3 Then
					Select Case giFBodySide
						Case BODYLEFTSIDE
							FSideHem.X = FSideHip.X + 1.0#
							FSideHem.Y = 0.0#
						Case BODYRIGHTSIDE
							FSideHem.X = FSideHip.X - 1.0#
							FSideHem.Y = 0.0#
					End Select
				Else
					FSideHem.X = FSideHip.X
					FSideHem.Y = 0.0#
				End If
		End Select
	End Sub

	''' <summary>
	''' Back counterpart of the front drop routine, with centre back at X = -gdBodyWidth. The
	''' DEGREE3 offsets are mirrored: -1 for the left body side and +1 for the right.
	''' </summary>
	Friend Sub NEWCalcBackDropSkirtHemline(ByRef CbHem As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)

		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)

		Select Case giGarmentType
			Case gtDress
				Select Case udtStyle.ULength
					Case 1, 2
						CbHem.X = -gdBodyWidth
						CbHem.Y = -(udtSetting.CbExtension)
						' Hem shape 7 drops centre back by FrontHemDepth. Every other shape uses
						' CbExtension.
						Select Case udtStyle.HemShape
							Case 7
								CbHem.X = -gdBodyWidth
								CbHem.Y = -udtSetting.FrontHemDepth
							Case Else
								CbHem.X = -gdBodyWidth
								CbHem.Y = -(udtSetting.CbExtension)
						End Select

						If udtStyle.HemlineSweep = DEGREE3 Then
							Select Case giBBodySide
								Case BODYLEFTSIDE
									BSideHem.X = BSideHip.X - 1.0#
									BSideHem.Y = 0.0#
								Case BODYRIGHTSIDE
									BSideHem.X = BSideHip.X + 1.0#
									BSideHem.Y = 0.0#
							End Select
						Else
							BSideHem.X = BSideHip.X
							BSideHem.Y = 0.0#
						End If
					Case 3
						CbHem.X = -gdBodyWidth
						' Length 3 centre back is BackFinLength + RaiseWaist - CbExtension. With
						' -20, 1 and 0.5, that is -19.5.
						CbHem.Y = BackFinLength + udtSetting.RaiseWaist - udtSetting.CbExtension
						If udtStyle.HemlineSweep = DEGREE3 Then
							Select Case giBBodySide
								Case BODYLEFTSIDE
									BSideHem.X = BSideHip.X - 1.0#
									BSideHem.Y = SideBackFinLength + udtSetting.RaiseWaist
								Case BODYRIGHTSIDE
									BSideHem.X = BSideHip.X + 1.0#
									BSideHem.Y = SideBackFinLength + udtSetting.RaiseWaist
							End Select
						Else
							BSideHem.X = BSideHip.X
							BSideHem.Y = SideBackFinLength + udtSetting.RaiseWaist
						End If
					Case 4
						CbHem.X = -gdBodyWidth
						' Length 4 uses the computed back lengths directly, and subtracts
						' CbExtension only at centre back.
						CbHem.Y = BackFinLength - udtSetting.CbExtension
						If udtStyle.HemlineSweep = DEGREE3 Then
							Select Case giBBodySide
								Case BODYLEFTSIDE
									BSideHem.X = BSideHip.X - 1.0#
									BSideHem.Y = SideBackFinLength
								Case BODYRIGHTSIDE
									BSideHem.X = BSideHip.X + 1.0#
									BSideHem.Y = SideBackFinLength
							End Select
						Else
							BSideHem.X = BSideHip.X
							BSideHem.Y = SideBackFinLength
						End If
				End Select
			Case gtSkirt

				' Skirts choose the centre-back depth from the hem shape alone, and keep the side
				' hem at Y = 0.
				Select Case udtStyle.HemShape
					Case 7
						CbHem.X = -gdBodyWidth
						CbHem.Y = -udtSetting.FrontHemDepth
					Case Else
						CbHem.X = -gdBodyWidth
						CbHem.Y = -(udtSetting.CbExtension)
				End Select

				If udtStyle.HemlineSweep = DEGREE3 Then
					Select Case giBBodySide
						Case BODYLEFTSIDE
							BSideHem.X = BSideHip.X - 1.0#
							BSideHem.Y = 0.0#
						Case BODYRIGHTSIDE
							BSideHem.X = BSideHip.X + 1.0#
							BSideHem.Y = 0.0#
					End Select
				Else
					BSideHem.X = BSideHip.X
					BSideHem.Y = 0.0#
				End If
		End Select

	End Sub

	''' <summary>
	''' Draws the front princess skirt panels in three layer passes: side-side front, side front and
	''' centre front. Each pass draws the dart legs, the panel seam or box pleat, and the hem
	''' segment. gdFHemline adds up the three hem segments plus gdFHemlineExt. FCenterHem can be
	''' moved in place, and the caller sees that change.
	''' </summary>
	Friend Sub NEWSkirtFrontPrincessPanelHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef FPanelHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef SideFLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		Dim FrontNeckExt As Double
		Dim SideSeamLength As Double
		SideSeamLength = 0.0#

		' GetExtensions supplies FrontNeckExt, which later places the centre panel for
		' straight-across necklines and open-back closures.
		GetExtensions(FrontNeckExt, SideSeamLength)

		' Tops, jackets and sheaths always use the upper layers. Dresses and skirts use the lower
		' layers for L_SECTION, and any other flag keeps the current layer.
		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSSFront)
				gActiveCAD.SetColor(-1, colUSSFront)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSSFront)
						gActiveCAD.SetColor(-1, colUSSFront)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSSFront)
						gActiveCAD.SetColor(-1, colLSSFront)
				End Select
		End Select

		' Waist dart legs and markings are drawn only for the default and waist sections. A lower
		' section starts its seams at the dart points.
		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideWaistLeftDart, SideFLDartPoint)
				FilledRectangleMarking(SideFLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawPrincessSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
		Else
			AddLineBP(FPanelHem, SideFLDartPoint)
		End If

		' A positive hemline treatment draws the hem as a plain line. Otherwise DrawHemline draws
		' it.
		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(FSideHem, FPanelHem)
		Else
			DrawHemline(FSideHem, FPanelHem)
		End If

		'25 apr 08
		Dim SuitSeamLength As Double = LINELENGTH(FSideHem, FPanelHem)
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSFront)
				gActiveCAD.SetColor(-1, colUSFront)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSFront)
						gActiveCAD.SetColor(-1, colUSFront)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSFront)
						gActiveCAD.SetColor(-1, colLSFront)
				End Select
		End Select

		' A straight-across neckline moves the centre panel's hem to X = FrontNeckExt and lowers
		' it by FrontHemDepth. Later passes and gdFHemline all use the moved point.
		If udtStyle.FNeckline = STRAIGHTACROSS Then
			Dim N As Double
			N = FrontNeckExt
			FCenterHem.X = N
			FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
		End If

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideWaistRightDart, SideFLDartPoint)
				AddLineBP(WaistLeftDart, FLDartPoint)
				FilledRectangleMarking(FLDartPoint)
				FilledRectangleMarking(SideFLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
		Else
			AddLineBP(FCenterHem, FLDartPoint)
		End If

		If udtStyle.SsBoxPleat Then
			DrawSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
		Else
			AddLineBP(FPanelHem, SideFLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(FPanelHem, FCenterHem)
		Else
			DrawHemline(FPanelHem, FCenterHem)
		End If

		'25 apr 08 change SuitSeamLength to gdFHemline
		gdFHemline = LINELENGTH(FPanelHem, FCenterHem) + SuitSeamLength
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUFront)
				gActiveCAD.SetColor(-1, colUFront)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUFront)
						gActiveCAD.SetColor(-1, colUFront)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLFront)
						gActiveCAD.SetColor(-1, colLFront)
				End Select
		End Select


		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(WaistRightDart, FLDartPoint)
				FilledRectangleMarking(FLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
		Else
			AddLineBP(FCenterHem, FLDartPoint)
		End If

		' An open back draws the centre panel edge up to (FrontNeckExt, 0) and a line from CfHem's
		' height to FCenterHem instead of a hem segment. The length from FCenterHem to CfHem is
		' still added below.
		Select Case udtStyle.UClosure
			Case OPENBACK
				dpP0.X = FrontNeckExt
				dpP0.Y = 0.0#
				AddLineBP(FCenterHem, dpP0)
				dpP0.X = FCenterHem.X
				dpP0.Y = CfHem.Y
				AddLineBP(dpP0, FCenterHem)
			Case Else
				'25 apr 08 change SuitSeamLength to gdFHemline
				If udtStyle.HemlineTreatment > 0 Then
					AddLineBP(CfHem, FCenterHem)
				Else
					DrawHemline(CfHem, FCenterHem)
				End If
				'25 apr 08
		End Select

		gdFHemline = gdFHemline + LINELENGTH(FCenterHem, CfHem) + gdFHemlineExt

		' The straight turned hem is drawn only with a positive seam allowance and a hemline
		' treatment named "None".
		If udtSetting.SeamAll > 0 Then
			Select Case udtStyleText.HemlineTreatment
				Case "None"
					DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
			End Select
		End If

		If udtStyle.FKickPleat Then DrawFrontKickPleat(0.0#)
	End Sub

	''' <summary>
	''' Back counterpart of the front princess panel routine, with the same layer passes and dart
	''' rules, accumulating gdBHemline with gdBHemlineExt. Unlike the front, it has no neckline
	''' shift, open-back case or kick pleat.
	''' </summary>
	Friend Sub NEWSkirtBackPrincessPanelHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef BPanelHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef SideBLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSSBack)
				gActiveCAD.SetColor(-1, colUSSBack)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSSBack)
						gActiveCAD.SetColor(-1, colUSSBack)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSSBack)
						gActiveCAD.SetColor(-1, colLSSBack)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				' The side-side back leg runs from the side dart point to the side waist's right
				' dart, only for the default and waist sections.
				AddLineBP(SideBLDartPoint, SideWaistRightDart)
				FilledRectangleMarking(SideBLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawPrincessSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
		Else
			AddLineBP(BPanelHem, SideBLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(BSideHem, BPanelHem)
		Else
			DrawHemline(BSideHem, BPanelHem)
		End If

		'25 apr 08
		Dim JacketBackHemLine As Double = LINELENGTH(BSideHem, BPanelHem)
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSBack)
				gActiveCAD.SetColor(-1, colUSBack)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSBack)
						gActiveCAD.SetColor(-1, colUSBack)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideBLDartPoint, SideWaistLeftDart)
				AddLineBP(BLDartPoint, WaistRightDart)
				FilledRectangleMarking(BLDartPoint)
				FilledRectangleMarking(SideBLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
		Else
			AddLineBP(BCenterHem, BLDartPoint)
		End If

		If udtStyle.SsBoxPleat Then
			DrawSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
		Else
			AddLineBP(BPanelHem, SideBLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(BPanelHem, BCenterHem)
		Else
			DrawHemline(BPanelHem, BCenterHem)
		End If

		'25 apr 08 change ShirtBackHemLine to gdBHemline
		gdBHemline = LINELENGTH(BPanelHem, BCenterHem) + JacketBackHemLine
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUBack)
				gActiveCAD.SetColor(-1, colUBack)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUBack)
						gActiveCAD.SetColor(-1, colUBack)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
				End Select
		End Select


		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(BLDartPoint, WaistLeftDart)
				FilledRectangleMarking(BLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
		Else
			AddLineBP(BCenterHem, BLDartPoint)
		End If


		'25 apr 08 change ShirtBackHemLine to gdBHemline
		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(CbHem, BCenterHem)
		Else
			DrawHemline(CbHem, BCenterHem)
		End If

		' The centre-back segment and gdBHemlineExt complete the total back hem length.
		gdBHemline = gdBHemline + LINELENGTH(BCenterHem, CbHem) + gdBHemlineExt
		'25 apr 08

		If udtSetting.SeamAll > 0 Then
			Select Case udtStyleText.HemlineTreatment
				Case "None"
					DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
			End Select
		End If
	End Sub

	''' <summary>
	''' Front princess panel routine for ruched lower skirts. For the "Ruched" style, the side front
	''' and centre panel hem points are lowered to make room for the gathers. The side-side pass and
	''' the centre front pass keep the original points.
	''' </summary>
	Friend Sub NEWSkirtFrontRuchedHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef FPanelHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef SideFLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		Dim FrontNeckExt As Double
		Dim SideSeamLength As Double
		Dim tmpFCenterHem, tmpFPanelHem As modStructures.Point2d
		Dim SuitSeamLength As Double

		Select Case udtStyleText.LStyle
			Case "Ruched"
				tmpFCenterHem.X = FCenterHem.X
				' The drop is SkirtGathers × FinLength − FinLength. With SkirtGathers 1.5 and
				' FinLength 20, the hem is 10 lower. The panel hem copies that Y so the side-front
				' hem stays level.
				tmpFCenterHem.Y = FCenterHem.Y - (udtSetting.SkirtGathers * udtSetting.FinLength - udtSetting.FinLength)
				tmpFPanelHem.X = FPanelHem.X
				tmpFPanelHem.Y = tmpFCenterHem.Y
		End Select

		SideSeamLength = 0.0#

		' FrontNeckExt comes from GetExtensions and is used for the straight-across and open-back
		' cases, as in the plain princess routine.
		GetExtensions(FrontNeckExt, SideSeamLength)

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSSFront)
				gActiveCAD.SetColor(-1, colUSSFront)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSSFront)
						gActiveCAD.SetColor(-1, colUSSFront)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSSFront)
						gActiveCAD.SetColor(-1, colLSSFront)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideWaistLeftDart, SideFLDartPoint)
				FilledRectangleMarking(SideFLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
		Else
			AddLineBP(FPanelHem, SideFLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(FSideHem, FPanelHem)
		Else
			DrawHemline(FSideHem, FPanelHem)
		End If

		'25 apr 08
		SuitSeamLength = LINELENGTH(FSideHem, FPanelHem)
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSFront)
				gActiveCAD.SetColor(-1, colUSFront)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSFront)
						gActiveCAD.SetColor(-1, colUSFront)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSFront)
						gActiveCAD.SetColor(-1, colLSFront)
				End Select
		End Select

		' The straight-across shift moves FCenterHem after the lowered copies were taken, so
		' tmpFCenterHem keeps the old X.
		If udtStyle.FNeckline = STRAIGHTACROSS Then
			Dim N As Double
			N = FrontNeckExt
			FCenterHem.X = N
			FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
		End If

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideWaistRightDart, SideFLDartPoint)
				AddLineBP(WaistLeftDart, FLDartPoint)
				FilledRectangleMarking(FLDartPoint)
				FilledRectangleMarking(SideFLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, tmpFCenterHem)
		Else
			AddLineBP(tmpFCenterHem, FLDartPoint)
		End If

		If udtStyle.SsBoxPleat Then
			DrawSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
		Else
			' Without a box pleat the side front seam ends at the lowered panel hem. The box-pleat
			' call is given the original FPanelHem.
			AddLineBP(tmpFPanelHem, SideFLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(tmpFPanelHem, tmpFCenterHem)
		Else
			DrawHemline(tmpFPanelHem, tmpFCenterHem)
		End If

		'25 apr 08 change SuitSeamLength to gdFHemline
		gdFHemline = LINELENGTH(FPanelHem, FCenterHem) + SuitSeamLength
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUFront)
				gActiveCAD.SetColor(-1, colUFront)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUFront)
						gActiveCAD.SetColor(-1, colUFront)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLFront)
						gActiveCAD.SetColor(-1, colLFront)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(WaistRightDart, FLDartPoint)
				FilledRectangleMarking(FLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
		Else
			AddLineBP(FCenterHem, FLDartPoint)
		End If

		' The centre front pass uses the original FCenterHem. An open back draws the neck
		' extension edge instead of the centre hem.
		Select Case udtStyle.UClosure
			Case OPENBACK
				dpP0.X = FrontNeckExt
				dpP0.Y = 0.0#
				AddLineBP(FCenterHem, dpP0)
				dpP0.X = FCenterHem.X
				dpP0.Y = CfHem.Y
				AddLineBP(dpP0, FCenterHem)
			Case Else
				If udtStyle.HemlineTreatment > 0 Then
					AddLineBP(CfHem, FCenterHem)
				Else
					DrawHemline(CfHem, FCenterHem)
				End If
		End Select

		gdFHemline = gdFHemline + LINELENGTH(FCenterHem, CfHem) + gdFHemlineExt

		If udtSetting.SeamAll > 0 Then
			Select Case udtStyleText.HemlineTreatment
				Case "None"
					DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
			End Select
		End If

		If udtStyle.FKickPleat Then DrawFrontKickPleat(0.0#)
	End Sub

	''' <summary>
	''' Back counterpart of the ruched front routine. Only the side back pass uses the lowered
	''' copies of the panel and centre hem points, and gdBHemline is built from the original points.
	''' </summary>
	Friend Sub NEWSkirtBackRuchedHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef BPanelHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef SideBLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
		Dim JacketBackHemLine As Double
		Dim tmpBCenterHem, tmpBPanelHem As modStructures.Point2d

		Select Case udtStyleText.LStyle
			Case "Ruched"

				tmpBCenterHem.X = BCenterHem.X
				' The back centre and panel hems drop by the same SkirtGathers × FinLength −
				' FinLength as the front.
				tmpBCenterHem.Y = BCenterHem.Y - (udtSetting.SkirtGathers * udtSetting.FinLength - udtSetting.FinLength)
				tmpBPanelHem.X = BPanelHem.X
				tmpBPanelHem.Y = tmpBCenterHem.Y

		End Select
		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSSBack)
				gActiveCAD.SetColor(-1, colUSSBack)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSSBack)
						gActiveCAD.SetColor(-1, colUSSBack)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSSBack)
						gActiveCAD.SetColor(-1, colLSSBack)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideBLDartPoint, SideWaistRightDart)
				FilledRectangleMarking(SideBLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			DrawPrincessSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
		Else
			AddLineBP(BPanelHem, SideBLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(BSideHem, BPanelHem)
		Else
			DrawHemline(BSideHem, BPanelHem)
		End If

		'25 apr 08
		JacketBackHemLine = LINELENGTH(BSideHem, BPanelHem)
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUSBack)
				gActiveCAD.SetColor(-1, colUSBack)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUSBack)
						gActiveCAD.SetColor(-1, colUSBack)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLSBack)
						gActiveCAD.SetColor(-1, colLSBack)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(SideBLDartPoint, SideWaistLeftDart)
				AddLineBP(BLDartPoint, WaistRightDart)
				FilledRectangleMarking(BLDartPoint)
				FilledRectangleMarking(SideBLDartPoint)
		End Select

		If udtStyle.SsBoxPleat Then
			' The side back seam and hem use the lowered copies, while the box-pleat branch for
			' the panel uses BPanelHem.
			DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, tmpBCenterHem)
		Else
			AddLineBP(tmpBCenterHem, BLDartPoint)
		End If


		'25 apr 08 change JacketBackHemLine to gdBHemline
		If udtStyle.SsBoxPleat Then
			DrawSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
		Else
			AddLineBP(tmpBPanelHem, SideBLDartPoint)
		End If

		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(tmpBPanelHem, tmpBCenterHem)
		Else
			DrawHemline(tmpBPanelHem, tmpBCenterHem)
		End If

		' gdBHemline restarts from the unlowered panel-to-centre length plus the saved side-side
		' segment.
		gdBHemline = LINELENGTH(BPanelHem, BCenterHem) + JacketBackHemLine
		'25 apr 08

		Select Case giGarmentType
			Case gtTop, gtJacket, gtSheath
				gActiveCAD.SetLayer(-1, lyUBack)
				gActiveCAD.SetColor(-1, colUBack)
			Case gtDress, gtSkirt
				Select Case giComponentFlag
					Case DEFAULT_FLAG, W_SECTION
						gActiveCAD.SetLayer(-1, lyUBack)
						gActiveCAD.SetColor(-1, colUBack)
					Case L_SECTION
						gActiveCAD.SetLayer(-1, lyLBack)
						gActiveCAD.SetColor(-1, colLBack)
				End Select
		End Select

		Select Case giComponentFlag
			Case DEFAULT_FLAG, W_SECTION
				AddLineBP(BLDartPoint, WaistLeftDart)
				FilledRectangleMarking(BLDartPoint)
		End Select

		' The centre back pass returns to the original BCenterHem and CbHem.
		If udtStyle.SsBoxPleat Then
			DrawSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
		Else
			AddLineBP(BCenterHem, BLDartPoint)
		End If


		If udtStyle.HemlineTreatment > 0 Then
			AddLineBP(CbHem, BCenterHem)
		Else
			DrawHemline(CbHem, BCenterHem)
		End If

		gdBHemline = gdBHemline + LINELENGTH(BCenterHem, CbHem) + gdBHemlineExt

		If udtSetting.SeamAll > 0 Then
			Select Case udtStyleText.HemlineTreatment
				Case "None"
					DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
			End Select
		End If
	End Sub

	''' <summary>
	''' Draws a left front shirt-tail hem. It runs straight from centre front for a third of FHip,
	''' rises in two arcs to half a unit beyond the hip at 3 above the hem, and then draws the side
	''' seam from FSideWaist. With FHip 9, FinLength 20 and CfExtension 1, the points are (0,-21),
	''' (-3,-21), (-6.03,-18.5) and (-9.5,-17).
	''' </summary>
	Friend Sub NEWSheathShirtTailHemShapeFront(ByRef FSideWaist As modStructures.Point2d, FHip As Double)
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		FrontFinLength = -(udtSetting.FinLength)

		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength - udtSetting.CfExtension
		dpP1.X = -(FHip / 3.0#)
		dpP1.Y = FrontFinLength - udtSetting.CfExtension
		AddLineBP(dpP0, dpP1)

		dpP0.X = -(FHip / 3.0#)
		dpP0.Y = FrontFinLength - udtSetting.CfExtension
		' Each arc's middle point is a quarter unit past the start in the direction of travel, so
		' the curve leaves the straight part smoothly.
		dpP1.X = -((FHip / 3.0#) + 0.25)
		dpP1.Y = FrontFinLength - udtSetting.CfExtension
		dpP2.X = -(FHip * 0.67)
		dpP2.Y = FrontFinLength + 1.5
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = -(FHip * 0.67)
		dpP0.Y = FrontFinLength + 1.5
		dpP1.X = -(FHip * 0.75)
		dpP1.Y = FrontFinLength + 2.0#
		dpP2.X = -(FHip + 0.5)
		dpP2.Y = FrontFinLength + 3.0#
		AddArcBP(dpP0, dpP1, dpP2)

		' The side seam ends where the second arc ends, which closes the outline.
		dpP1.X = -(FHip + 0.5)
		dpP1.Y = FrontFinLength + 3.0#
		AddLineBP(FSideWaist, dpP1)
	End Sub

	''' <summary>
	''' Back shirt-tail hem measured from centre back at -gdBodyWidth toward X = 0. BackFinLength
	''' already includes CbExtension, and the centre-back Y subtracts it again. With FinLength 20
	''' and CbExtension 1, the arc points are at -19.5 and -18.
	''' </summary>
	Friend Sub NEWSheathShirtTailHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
		BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)

		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength - udtSetting.CbExtension
		' Each X is gdBodyWidth less a fraction of BHip, so the curve moves right from centre back
		' by a third, 0.67, 0.75 and then BHip + 0.5.
		dpP1.X = -(gdBodyWidth - (BHip / 3.0#))
		dpP1.Y = BackFinLength - udtSetting.CbExtension
		AddLineBP(dpP0, dpP1)

		dpP0.X = -(gdBodyWidth - (BHip / 3.0#))
		dpP0.Y = BackFinLength - udtSetting.CbExtension
		dpP1.X = -(gdBodyWidth - ((BHip / 3.0#) + 0.25))
		dpP1.Y = BackFinLength - udtSetting.CbExtension
		dpP2.X = -(gdBodyWidth - (BHip * 0.67))
		dpP2.Y = BackFinLength + 1.5
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = -(gdBodyWidth - (BHip * 0.67))
		dpP0.Y = BackFinLength + 1.5
		dpP1.X = -(gdBodyWidth - (BHip * 0.75))
		dpP1.Y = BackFinLength + 2.0#
		dpP2.X = -(gdBodyWidth - (BHip + 0.5))
		dpP2.Y = BackFinLength + 3.0#
		AddArcBP(dpP0, dpP1, dpP2)

		' The back side seam runs from BSideWaist to the end of the second arc.
		dpP1.X = -(gdBodyWidth - (BHip + 0.5))
		dpP1.Y = BackFinLength + 3.0#
		AddLineBP(BSideWaist, dpP1)
	End Sub

	''' <summary>
	''' Skirt version of the front shirt-tail curve, with the same points as the sheath routine. It
	''' sets no layer or colour, so it draws on whatever layer is current, and it adds no side seam
	''' line.
	''' </summary>
	Friend Sub NEWSkirtShirtTailHemShapeFront(ByRef FSideWaist As modStructures.Point2d, FHip As Double)
		FrontFinLength = -(udtSetting.FinLength)

		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength - udtSetting.CfExtension
		dpP1.X = -(FHip / 3.0#)
		dpP1.Y = FrontFinLength - udtSetting.CfExtension
		AddLineBP(dpP0, dpP1)

		dpP0.X = -(FHip / 3.0#)
		dpP0.Y = FrontFinLength - udtSetting.CfExtension
		dpP1.X = -((FHip / 3.0#) + 0.25)
		dpP1.Y = FrontFinLength - udtSetting.CfExtension
		dpP2.X = -(FHip * 0.67)
		dpP2.Y = FrontFinLength + 1.5
		AddArcBP(dpP0, dpP1, dpP2)

		' The second arc rises from 1.5 to 3 above the hem and ends half a unit beyond FHip.
		dpP0.X = -(FHip * 0.67)
		dpP0.Y = FrontFinLength + 1.5
		dpP1.X = -(FHip * 0.75)
		dpP1.Y = FrontFinLength + 2.0#
		dpP2.X = -(FHip + 0.5)
		dpP2.Y = FrontFinLength + 3.0#
		AddArcBP(dpP0, dpP1, dpP2)
	End Sub

	''' <summary>
	''' Skirt version of the back shirt-tail curve. It uses the same doubled CbExtension at centre
	''' back as the sheath routine, keeps the current layer, and adds no side seam.
	''' </summary>
	Friend Sub NEWSkirtShirtTailHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
		BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)

		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength - udtSetting.CbExtension
		dpP1.X = -(gdBodyWidth - (BHip / 3.0#))
		dpP1.Y = BackFinLength - udtSetting.CbExtension
		AddLineBP(dpP0, dpP1)

		dpP0.X = -(gdBodyWidth - (BHip / 3.0#))
		dpP0.Y = BackFinLength - udtSetting.CbExtension
		dpP1.X = -(gdBodyWidth - ((BHip / 3.0#) + 0.25))
		dpP1.Y = BackFinLength - udtSetting.CbExtension
		dpP2.X = -(gdBodyWidth - (BHip * 0.67))
		dpP2.Y = BackFinLength + 1.5
		AddArcBP(dpP0, dpP1, dpP2)

		' The end of the second arc lies BHip + 0.5 to the right of centre back, 3 above
		' BackFinLength.
		dpP0.X = -(gdBodyWidth - (BHip * 0.67))
		dpP0.Y = BackFinLength + 1.5
		dpP1.X = -(gdBodyWidth - (BHip * 0.75))
		dpP1.Y = BackFinLength + 2.0#
		dpP2.X = -(gdBodyWidth - (BHip + 0.5))
		dpP2.Y = BackFinLength + 3.0#
		AddArcBP(dpP0, dpP1, dpP2)
	End Sub

	''' <summary>
	''' Right-hand front shirt-tail hem. It mirrors the left sheath routine to positive X, so with
	''' FHip 9 the curve ends at (9.5, FinLength + 3 below zero). It keeps the current layer and
	''' closes the side with a line from FSideWaist.
	''' </summary>
	Friend Sub NEWSheathShirtTailRightHemShapeFront(ByRef FSideWaist As modStructures.Point2d, FHip As Double)
		FrontFinLength = -(udtSetting.FinLength)

		dpP0.X = 0.0#
		dpP0.Y = FrontFinLength - udtSetting.CfExtension
		dpP1.X = (FHip / 3.0#)
		dpP1.Y = FrontFinLength - udtSetting.CfExtension
		AddLineBP(dpP0, dpP1)

		dpP0.X = (FHip / 3.0#)
		dpP0.Y = FrontFinLength - udtSetting.CfExtension
		dpP1.X = (FHip / 3.0#) + 0.25
		dpP1.Y = FrontFinLength - udtSetting.CfExtension
		dpP2.X = (FHip * 0.67)
		dpP2.Y = FrontFinLength + 1.5
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = (FHip * 0.67)
		dpP0.Y = FrontFinLength + 1.5
		dpP1.X = (FHip * 0.75)
		dpP1.Y = FrontFinLength + 2.0#
		dpP2.X = FHip + 0.5
		dpP2.Y = FrontFinLength + 3.0#
		AddArcBP(dpP0, dpP1, dpP2)

		dpP1.X = FHip + 0.5
		dpP1.Y = FrontFinLength + 3.0#
		AddLineBP(FSideWaist, dpP1)
	End Sub

	''' <summary>
	''' Right-hand back shirt-tail hem. X values move further negative from centre back by the same
	''' BHip fractions, which mirrors the left back routine about X = -gdBodyWidth. The side seam
	''' closes from BSideWaist.
	''' </summary>
	Friend Sub NEWSheathShirtTailRightHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
		BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)

		dpP0.X = -gdBodyWidth
		dpP0.Y = BackFinLength - udtSetting.CbExtension
		dpP1.X = -(gdBodyWidth + (BHip / 3.0#))
		dpP1.Y = BackFinLength - udtSetting.CbExtension
		AddLineBP(dpP0, dpP1)

		dpP0.X = -(gdBodyWidth + (BHip / 3.0#))
		dpP0.Y = BackFinLength - udtSetting.CbExtension
		dpP1.X = -(gdBodyWidth + ((BHip / 3.0#) + 0.25))
		dpP1.Y = BackFinLength - udtSetting.CbExtension
		dpP2.X = -(gdBodyWidth + (BHip * 0.67))
		dpP2.Y = BackFinLength + 1.5
		AddArcBP(dpP0, dpP1, dpP2)

		dpP0.X = -(gdBodyWidth + (BHip * 0.67))
		dpP0.Y = BackFinLength + 1.5
		dpP1.X = -(gdBodyWidth + (BHip * 0.75))
		dpP1.Y = BackFinLength + 2.0#
		dpP2.X = -(gdBodyWidth + (BHip + 0.5))
		dpP2.Y = BackFinLength + 3.0#
		AddArcBP(dpP0, dpP1, dpP2)

		' The side seam's hem end matches the end of the second arc, BHip + 0.5 beyond centre
		' back.
		dpP1.X = -(gdBodyWidth + (BHip + 0.5))
		dpP1.Y = BackFinLength + 3.0#
		AddLineBP(BSideWaist, dpP1)
	End Sub

#End Region

End Module
