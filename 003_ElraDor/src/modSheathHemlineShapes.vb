' Works out hem-level offsets for dresses, skirts, jumpsuits and other garments from the current
' style and settings, then draws hemline, dart-leg, side-seam, V-point and shirt-tail outlines for
' front and back pieces through gActiveCAD. GetSkirtFinLength is the central table.
' CalcFrontDropSkirtHemline and CalcBackDropSkirtHemline call it to fill this module's length
' fields, then place the center and side hem points. The panel routines take such hem points and
' trace each panel piece on its own layer, summing the drawn hem segments into gdFHemline or
' gdBHemline. Module-level points are scratch space that drawing steps overwrite freely, and
' negative Y values lie below the Y=0 line, so a negative length drops the hem.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Module modSheathHemlineShapes
	''' <summary>
	''' Shared scratch and result state. Several routine parameters reuse these names
	''' (FrontFinLength, FSideWaist, DartPoint, BSideHip and others), and inside those routines the
	''' parameter, not the field, is read and written.
	''' </summary>
	Private FCenterHem As modStructures.Point2d
	Private BCenterHem As modStructures.Point2d
	Private SideFrontHem As modStructures.Point2d
	Private SideBackHem As modStructures.Point2d
	''' <summary>
	''' Side-seam hem offsets that GetSkirtFinLength fills when the drop-skirt routines pass these
	''' fields by reference; those routines read them in the ULength 3 and 4 dress cases.
	''' </summary>
	Private SideFrontFinLength As Double
	Private SideBackFinLength As Double
	Private FSideWaist As modStructures.Point2d
	''' <summary>
	''' Throwaway points for line, arc and notch endpoints; drawing steps set the coordinates they
	''' need just before each call, so a value left by an earlier step or routine is not meant to
	''' carry over.
	''' </summary>
	Private dpP0 As modStructures.Point2d
	Private dpP1 As modStructures.Point2d
	Private dpP2 As modStructures.Point2d
	Private FLDartPoint As modStructures.Point2d
	Private BLDartPoint As modStructures.Point2d
	Private FMidHip As modStructures.Point2d
	Private BMidHip As modStructures.Point2d
	Private FSideHip As modStructures.Point2d
	''' <summary>
	''' Back hem offset, written by GetSkirtFinLength through the drop-skirt routines and directly
	''' by the back shirt-tail routines.
	''' </summary>
	Private BackFinLength As Double
	Private BArmDepth As modStructures.Point2d
	Private UDartPoint As modStructures.Point2d
	Private RDartPoint As modStructures.Point2d
	Private LDartPoint As modStructures.Point2d
	Private DartPoint As modStructures.Point2d
	''' <summary>
	''' Hem depth used for the hem allowance outline; the princess shirt-tail routines set it to
	''' SeamAll and use it to place the lower edge of that outline.
	''' </summary>
	Private HemAllowance As Double
	''' <summary>
	''' Holds successive leg lengths during the princess shirt-tail curve construction.
	''' </summary>
	Private LegLength As Double
	Private CfHem As modStructures.Point2d
	Private CbHem As modStructures.Point2d
	Private SideHem As modStructures.Point2d
	Private FSideHem As modStructures.Point2d
	Private SideHip As modStructures.Point2d
	Private BSideHem As modStructures.Point2d
	Private BSideHip As modStructures.Point2d
	Private SideFlare As modStructures.Point2d
	Private CenterHip As modStructures.Point2d
	Private CenterHem As modStructures.Point2d
	Private BSideWaist As modStructures.Point2d
	''' <summary>
	''' Receives FindInt's result, the point where a dart leg meets a horizontal hem line.
	''' </summary>
	Private Int1 As modStructures.Point2d
	Private Int2 As modStructures.Point2d
	''' <summary>
	''' Construction points for the princess shirt-tail curves and the hem line handed to FindInt.
	''' </summary>
	Private P0 As modStructures.Point2d
	Private P1 As modStructures.Point2d
	Private P2 As modStructures.Point2d
	Private P3 As modStructures.Point2d
	Private P4 As modStructures.Point2d
	Private P5 As modStructures.Point2d
	Private P6 As modStructures.Point2d
	Private P7 As modStructures.Point2d
	''' <summary>
	''' Front hem offset; the weskit, V-hem and shirt-tail front routines overwrite it with their
	''' own value before drawing, and the drop-skirt routines refill it through GetSkirtFinLength.
	''' </summary>
	Private FrontFinLength As Double
	''' <summary>
	''' Fills the five ByRef outputs with hem offsets from Y=0 (negative lowers the hem, positive
	''' raises it) and the hem allowance, choosing by garment type, ULength, HemShape,
	''' giComponentFlag and style text. A branch writes only the outputs it names; any output it
	''' skips keeps whatever value the caller passed in, which for the drop-skirt routines is a
	''' module field possibly holding an earlier result. Nothing outside the parameters is changed.
	''' </summary>
	Friend Sub GetSkirtFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double, ByRef SideFrontFinLength As Double, ByRef SideBackFinLength As Double, ByRef HemAllowance As Double)
		'Returns the front and back finlenth
        Select Case giGarmentType
            ' Dresses branch on ULength first; a ULength outside 1 to 4 leaves every output as
            ' passed in.
            Case gtDress
                Select Case udtStyle.ULength
                    Case 1
                        ' ULength 1: shapes 3 and 9 drop the center front by FrontHemDepth (9
                        ' drops the back by the same amount), 6 and 7 drop only the back, 4 and 5
                        ' keep all at zero, and 8 drops all four by twice FinLength, so FinLength
                        ' 3 gives -6 everywhere.
                        Select Case udtStyle.HemShape
                            Case 3     '/* Dropped center front skirt*/
                                FrontFinLength = -udtSetting.FrontHemDepth
                                SideFrontFinLength = 0.0#
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = 0.0#
								SideBackFinLength = 0
                            Case 9     '/* Dropped center back skirt*/
                                FrontFinLength = -udtSetting.FrontHemDepth
                                SideFrontFinLength = 0.0#
                                HemAllowance = udtSetting.SeamAll
								BackFinLength = FrontFinLength
								SideBackFinLength = 0
                            Case 4, 5
                                FrontFinLength = 0.0#
                                SideFrontFinLength = 0.0#
                                HemAllowance = udtSetting.SeamAll
                                BackFinLength = 0.0#
								SideBackFinLength = 0
                            Case 6, 7
                                FrontFinLength = 0.0#
                                SideFrontFinLength = 0.0#
                                BackFinLength = -udtSetting.FrontHemDepth
                                SideBackFinLength = 0.0#
                                HemAllowance = udtSetting.SeamAll
                            Case 8
                                FrontFinLength = -udtSetting.FinLength * 2
                                SideFrontFinLength = -udtSetting.FinLength * 2
                                HemAllowance = udtSetting.SeamAll
								BackFinLength = -udtSetting.FinLength * 2
                                SideBackFinLength = -udtSetting.FinLength * 2
							Case Else
								' Other hem shapes: components 1 to 3 lower all four by Blousing
								' with SeamAll, component 5 keeps them at zero with HemWidth, and
								' any other component leaves all five outputs as passed in.
								Select Case giComponentFlag
									Case 1, 2, 3
										FrontFinLength = -udtSetting.Blousing
										SideFrontFinLength = -udtSetting.Blousing
										BackFinLength = -udtSetting.Blousing
										SideBackFinLength = -udtSetting.Blousing
										HemAllowance = udtSetting.SeamAll
									Case 5
										FrontFinLength = 0
										SideFrontFinLength = 0
										BackFinLength = 0
										SideBackFinLength = 0
										HemAllowance = udtSetting.HemWidth
								End Select
                        End Select
                    ' ULength 2 and 3: components 1 to 3 raise all four offsets by RaiseWaist and
                    ' do not write HemAllowance. Otherwise the lower style text picks the table;
                    ' Yoked, Tiered and Chevron differ from the default in shape 8 (single rather
                    ' than double FinLength) and in unmatched shapes, which take HemWidth instead
                    ' of SeamAll.
                    Case 3, 2
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                FrontFinLength = udtSetting.RaiseWaist
                                SideFrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                                SideBackFinLength = udtSetting.RaiseWaist
                            Case Else
                                Select Case udtStyleText.LStyle
                                    Case "Yoked", "Tiered", "Chevron"
                                        Select Case udtStyle.HemShape
                                            ' In this branch shape 3 leaves BackFinLength and
                                            ' SideBackFinLength as passed in, and shape 9 leaves
                                            ' SideBackFinLength as passed in.
                                            Case 3 '/* Dropped center front skirt*/
                                                FrontFinLength = -udtSetting.FrontHemDepth
                                                SideFrontFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
                                            Case 9 '/* Dropped center front skirt*/
                                                FrontFinLength = -udtSetting.FrontHemDepth
												BackFinLength = FrontFinLength
												SideFrontFinLength = 0.0#
												HemAllowance = udtSetting.SeamAll
                                            Case 4, 5
                                                FrontFinLength = 0.0#
                                                SideFrontFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
                                                BackFinLength = 0.0#
                                                SideBackFinLength = 0.0#
                                            Case 6, 7
                                                FrontFinLength = 0.0#
                                                SideFrontFinLength = 0.0#
												BackFinLength = -udtSetting.FrontHemDepth
                                                SideBackFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
                                            Case 8
                                                FrontFinLength = -udtSetting.FinLength
                                                SideFrontFinLength = -udtSetting.FinLength
                                                HemAllowance = udtSetting.SeamAll
								BackFinLength = -udtSetting.FinLength
                                                SideBackFinLength = -udtSetting.FinLength
										Case Else
											FrontFinLength = 0.0#
											SideFrontFinLength = 0.0#
											BackFinLength = 0.0#
											SideBackFinLength = 0.0#
											HemAllowance = udtSetting.HemWidth
										End Select
                                    ' For every other lower style all five outputs are written
                                    ' whatever the HemShape.
                                    Case Else
                                        Select Case udtStyle.HemShape
                                            Case 3 '/* Dropped center front skirt*/
                                                FrontFinLength = -udtSetting.FrontHemDepth
                                                SideFrontFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
												BackFinLength = 0.0#
												SideBackFinLength = 0.0#
											Case 9 '/* Dropped center front skirt*/
												FrontFinLength = -udtSetting.FrontHemDepth
												SideFrontFinLength = 0.0#
												HemAllowance = udtSetting.SeamAll
												BackFinLength = FrontFinLength
												SideBackFinLength = 0.0#
                                            Case 4, 5
                                                FrontFinLength = 0.0#
                                                SideFrontFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
                                                BackFinLength = 0.0#
                                                SideBackFinLength = 0.0#
                                            Case 6, 7
                                                FrontFinLength = 0.0#
                                                SideFrontFinLength = 0.0#
                                                BackFinLength = -udtSetting.FrontHemDepth
                                                SideBackFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
                                            Case 8
                                                FrontFinLength = -udtSetting.FinLength * 2
                                                SideFrontFinLength = -udtSetting.FinLength * 2
                                                HemAllowance = udtSetting.SeamAll
												BackFinLength = -udtSetting.FinLength * 2
												SideBackFinLength = -udtSetting.FinLength * 2
                                            Case Else
                                                FrontFinLength = 0.0#
                                                SideFrontFinLength = 0.0#
                                                HemAllowance = udtSetting.SeamAll
                                                BackFinLength = 0.0#
                                                SideBackFinLength = 0.0#
                                        End Select
                                End Select
                        End Select
                    ' Fitted at bust, components 1 to 3: each offset starts from HipDepth less
                    ' RaiseWaist and the waist style shifts the center value by the waist depth.
                    ' With HipDepth 8, RaiseWaist 1 and CfWaistDepth 1, straight gives -7,
                    ' contoured -6 and tulip -8, while the side stays -7.
                    Case 4 '*fitted at bust*
                        Select Case giComponentFlag
                            Case 1, 2, 3
                                Select Case udtStyle.FWaistStyle
                                    Case 1 'straight
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2 'contoured
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3 'tulip
                                        FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CfWaistDepth)
                                        SideFrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                Select Case udtStyle.BWaistStyle
                                    Case 1   'straight
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 2  'contoured
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist - udtSetting.CbWaistDepth)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                    Case 3   'Tulip
                                        BackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist + udtSetting.CbWaistDepth)
                                        SideBackFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                                End Select
                                ' Center offsets are forced below the line: a result of zero or
                                ' more, as when HipDepth equals RaiseWaist, becomes -0.5. Side
                                ' offsets are not clamped. For a waist style outside 1 to 3 the
                                ' value tested is the one passed in.
                                If FrontFinLength >= 0.0# Then
                                    FrontFinLength = -0.5
                                End If
                                If BackFinLength >= 0.0# Then
                                    BackFinLength = -0.5
                                End If
                                HemAllowance = udtSetting.SeamAll
                            ' Component 5 lowers every offset by FinLength and the dropped center
                            ' by FrontHemDepth more: shape 3 with FinLength 2 and FrontHemDepth 3
                            ' gives front -5 and side -2. Shape 3 leaves both back values as
                            ' passed in, and shape 9 leaves SideBackFinLength as passed in.
                            Case 5
                                Select Case udtStyle.HemShape
                                    Case 3
                                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
									Case 9
										FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
										SideFrontFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.SeamAll
                                        BackFinLength = FrontFinLength
									Case 4, 5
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
                                        FrontFinLength = -udtSetting.FinLength * 2
                                        SideFrontFinLength = -udtSetting.FinLength * 2
                                        HemAllowance = udtSetting.SeamAll
										BackFinLength = -udtSetting.FinLength * 2
                                        SideBackFinLength = -udtSetting.FinLength * 2
                                    Case Else
										FrontFinLength = -udtSetting.FinLength
										SideFrontFinLength = -udtSetting.FinLength
										BackFinLength = -udtSetting.FinLength
										SideBackFinLength = -udtSetting.FinLength
										HemAllowance = udtSetting.HemWidth
								End Select
                        End Select
                End Select
            ' Skirts: HemShape alone decides. Offsets stay zero except for the dropped center
            ' (FrontHemDepth) and shape 8 (twice FinLength), and unmatched shapes take HemWidth as
            ' the allowance.
            Case gtSkirt 'slip
                Select Case udtStyle.HemShape
                    Case 3 '/* Dropped center front skirt*/
                        FrontFinLength = -udtSetting.FrontHemDepth
                        SideFrontFinLength = 0.0#
                        HemAllowance = udtSetting.SeamAll
						BackFinLength = 0.0#
						SideBackFinLength = 0.0#
                    Case 9 '/* Dropped center back skirt*/
                        FrontFinLength = -udtSetting.FrontHemDepth
                        SideFrontFinLength = 0.0#
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = FrontFinLength
						SideBackFinLength = 0.0#
					Case 4, 5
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
                        FrontFinLength = -udtSetting.FinLength * 2
                        SideFrontFinLength = -udtSetting.FinLength * 2
                        HemAllowance = udtSetting.SeamAll
						BackFinLength = -udtSetting.FinLength * 2
                        SideBackFinLength = -udtSetting.FinLength * 2
                    Case Else
                        FrontFinLength = 0.0#
                        SideFrontFinLength = 0.0#
                        BackFinLength = 0.0#
                        SideBackFinLength = 0.0#
						HemAllowance = udtSetting.HemWidth
                End Select
			' Pant-skirt. Length 2 raises all offsets by RaiseWaist and length 1 lowers them by
			' Blousing. Any other length drops all four by half of HipDepth (HipDepth 8 gives -4).
			' HemAllowance is always SeamAll.
			Case gtJumpsuit 'pantskirt
				Select Case udtStyle.ULength
					Case 2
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
						FrontFinLength = -(udtSetting.HipDepth / 2.0)
						SideFrontFinLength = -(udtSetting.HipDepth / 2.0)
						BackFinLength = -(udtSetting.HipDepth / 2.0)
						SideBackFinLength = -(udtSetting.HipDepth / 2.0)
				End Select
				HemAllowance = udtSetting.SeamAll
			' All other garment types start every offset at -FinLength and add FrontHemDepth to
			' the dropped center; shape 9 drops both centers. With FinLength 20 and FrontHemDepth
			' 2 the dropped center is -22 and the sides -20.
			Case Else
				Select Case udtStyle.HemShape
					Case 3 '/* Dropped center front skirt*/
						FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
						SideFrontFinLength = -udtSetting.FinLength
						HemAllowance = udtSetting.SeamAll
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                    Case 9 '/* Dropped center front skirt*/
                        FrontFinLength = -(udtSetting.FinLength + udtSetting.FrontHemDepth)
                        SideFrontFinLength = -udtSetting.FinLength
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = FrontFinLength
						SideBackFinLength = -udtSetting.FinLength
					Case 4, 5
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
                        FrontFinLength = -udtSetting.FinLength * 2
                        SideFrontFinLength = -udtSetting.FinLength * 2
                        HemAllowance = udtSetting.SeamAll
                        BackFinLength = -udtSetting.FinLength * 2
                        SideBackFinLength = -udtSetting.FinLength * 2
                    Case Else
                        FrontFinLength = -udtSetting.FinLength
                        SideFrontFinLength = -udtSetting.FinLength
                        BackFinLength = -udtSetting.FinLength
                        SideBackFinLength = -udtSetting.FinLength
                        ' Unmatched shapes choose the allowance: the Sweatshirt style, any hemline
                        ' treatment, or a HemShape above 1 take SeamAll; a plain hem with HemShape
                        ' 1 or less takes HemWidth.
                        Select Case udtStyleText.UStyle
                            Case "Sweatshirt"
                                HemAllowance = udtSetting.SeamAll
                            Case Else
                                If udtStyle.HemlineTreatment > 0 Or udtStyle.HemShape > 1 Then
                                    HemAllowance = udtSetting.SeamAll
                                Else
                                    HemAllowance = udtSetting.HemWidth
                                End If
                        End Select
				End Select
		End Select
	End Sub
	''' <summary>
	''' Draws a weskit front's side seam and center V-point on the upper-front layer with the hem at
	''' -FinLength. Unless WaistFit is 3, which gives one line from FArmDepth to FSideHem, the seam
	''' runs FArmDepth to FSideWaist and then down to the hem, straight when FSideWaist.X is below
	''' the hip's X or within 0.1 of it, otherwise an arc; a hem below HipDepth is reached via
	''' FSideHip. As side effects it sets the module's FrontFinLength and DartPoint.X, the latter
	''' from udtMeas.BustPoint.
	''' </summary>
	Friend Sub WeskitHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		FrontFinLength = -(udtSetting.FinLength)
		DartPoint.X = udtMeas.BustPoint
		If udtStyle.WaistFit = 3 Then
            AddLineBP(FArmDepth, FSideHem)
        Else
			' The first two branches act alike: a single span from waist to hem, with the arc's
			' control point at the hip's X and 0.25 above hem level.
			If FrontFinLength >= -udtSetting.LFDartLength Then
				dpP1.X = FSideHip.X
				dpP1.Y = FrontFinLength + 0.25
				If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
					' A seam whose waist and hip X differ by less than 0.1 is drawn straight
					' rather than as an arc.
					If System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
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
					If System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			Else
				' Hem below the hip: the curve ends at FSideHip, with its control 0.25 above the
				' hip, and a straight line carries on to the hem.
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				If FSideWaist.X < FSideHip.X Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
					If System.Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
						AddArcBP(FSideWaist, dpP1, FSideHip)
					End If
				End If
                AddLineBP(FSideHip, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideWaist)
        End If
		'/*Draw V-Neck*/
		dpP0.X = -DartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = -DartPoint.X + 0.125
        dpP1.Y = FrontFinLength + 0.25 - 3
        dpP2.X = 0
        dpP2.Y = FrontFinLength
        AddLineBP(dpP0, dpP2)
        dpP0.X = -DartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = -DartPoint.X - 0.25
        dpP1.Y = FrontFinLength + 0.25 - 3
        AddArcBP(dpP0, dpP1, FSideHem)
	End Sub
	''' <summary>
	''' Princess-line weskit front: draws the center-front panel's dart leg and V-point, then the
	''' side-front panel's dart leg, side seam and V-point, each on its own layer. LDartPoint sits
	''' at the dart's X and LFDartLength below Y=0, and the hem at -FinLength decides whether the
	''' leg is cut by the hem, ends on the dart line, or reaches the dart point first. FSideHem is
	''' passed by reference and is moved to the located hem point unless WaistFit is 3 or the hem
	''' lies below HipDepth.
	''' </summary>
	Friend Sub WeskitPrincessHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		FrontFinLength = -(udtSetting.FinLength)
		HemAllowance = udtSetting.SeamAll
		LDartPoint.X = DartPoint.X
		LDartPoint.Y = -udtSetting.LFDartLength
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		' Hem at or above the dart end: FindInt cuts the leg WaistRightDart–LDartPoint with the
		' horizontal hem line from X 0 to the hip's X, and the leg stops at that intersection.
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
		' Center-front V: a diagonal from (DartPoint.X, hem - 3) to center front at hem level,
		' plus a vertical on the dart X from hem level down 3.
		dpP0.X = DartPoint.X
        dpP0.Y = FrontFinLength - 3
        dpP1.X = DartPoint.X + 0.25
        dpP1.Y = FrontFinLength + 0.25 - 3
        dpP2.X = 0
        dpP2.Y = FrontFinLength
        AddLineBP(dpP0, dpP2)
        dpP0.X = DartPoint.X
        dpP0.Y = FrontFinLength
        dpP1.X = DartPoint.X
        dpP1.Y = FrontFinLength - 3
        AddLineBP(dpP0, dpP1)
        '****add sidefront bodice geometry
        gActiveCAD.SetLayer(-1, lyUSFront)
		gActiveCAD.SetColor(-1, colUSFront)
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
            ' The side-front leg ends on LDartPoint.X, which the setup above made equal to
            ' DartPoint.X.
            Int1.X = LDartPoint.X
            AddLineBP(WaistLeftDart, Int1)
        Else
            AddLineBP(WaistLeftDart, LDartPoint)
			FilledRectangleMarking(LDartPoint)
			dpP0.X = LDartPoint.X
			dpP0.Y = FrontFinLength
            AddLineBP(dpP0, LDartPoint)
        End If
        If udtStyle.WaistFit = 3 Then
            AddLineBP(FArmDepth, FSideHem)
        Else
			AddLineBP(FArmDepth, FSideWaist)
			If FrontFinLength >= -udtSetting.LFDartLength Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				' LocatePtArc is given the waist, a control 0.25 above the hip, the hip and the
				' absolute hem depth, with FSideHem as its output; FSideHem.Y is then pinned to
				' the hem level so the seam ends exactly on the hem line.
				LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
					If System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
						' For the arc, the control point moves from the hip to 0.25 above the new
						' hem point.
						dpP1.X = FSideHem.X
						dpP1.Y = FSideHem.Y + 0.25
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			ElseIf FrontFinLength >= -udtSetting.HipDepth Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
					If System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
						dpP1.X = FSideHem.X
						dpP1.Y = FSideHem.Y + 0.25
						AddArcBP(FSideWaist, dpP1, FSideHem)
					End If
				End If
			Else
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				If FSideWaist.X < dpP1.X Then
                    AddLineBP(FSideWaist, FSideHip)
                Else
					If System.Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
						AddArcBP(FSideWaist, dpP1, FSideHip)
					End If
				End If
				' Below the hip the seam is straight from hip to hem, and a notch marks the hip,
				' drawn toward a point 0.25 to its right.
				AddLineBP(FSideHip, FSideHem)
				dpP1.X = FSideHip.X + 0.25
				dpP1.Y = FSideHip.Y
				DrawNotch(FSideHip, dpP1)
			End If
		End If

		'/* Add Sideseam V-neck*/
		dpP0.X = LDartPoint.X
		dpP0.Y = FrontFinLength - 3
		dpP1.X = LDartPoint.X - 0.25
		dpP1.Y = FrontFinLength + 0.25 - 3
		AddArcBP(dpP0, dpP1, FSideHem)
		dpP0.X = LDartPoint.X
		dpP0.Y = FrontFinLength - 3
		dpP1.X = LDartPoint.X
		dpP1.Y = FrontFinLength
		AddLineBP(dpP0, dpP1)
	End Sub
	''' <summary>
	''' Front with a center V-point: the side seam follows the weskit routine, but LocatePtArc
	''' places FSideHem and only WaistFit 1 and 2 may curve, other fits getting straight lines; one
	''' line then joins (0, hem - 3) to FSideHem. It sets the module's FrontFinLength to -FinLength
	''' and HemAllowance to HemWidth.
	''' </summary>
	Friend Sub VHemlineFront(ByRef FArmDepth As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		FrontFinLength = -udtSetting.FinLength
		HemAllowance = udtSetting.HemWidth
		If udtStyle.WaistFit = 3 Then
            AddLineBP(FArmDepth, FSideHem)
        Else
			If FrontFinLength >= -udtSetting.LFDartLength Then
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				' FSideHem is passed by reference, so the located and pinned hem point also
				' returns to the caller.
				LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				' Straight when FSideWaist.X is less than FSideHem.X or within 0.1 of it;
				' otherwise an arc with its control 0.25 above the hem point.
				If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
					If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
						If System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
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
				LocatePtArc(FSideWaist, dpP1, FSideHip, System.Math.Abs(FrontFinLength), FSideHem)
				FSideHem.Y = FrontFinLength
				If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
					If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
						If System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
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
				' Hem below HipDepth: a waist-to-hip segment with its control 0.25 above the hip,
				' then a straight line to the hem; FSideHem keeps the caller's value in this
				' branch.
				dpP1.X = FSideHip.X
				dpP1.Y = FSideHip.Y + 0.25
				If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
					If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
						If System.Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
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
		' The V-point sits on center front 3 below the hem, so FinLength 18 puts it at (0, -21),
		' joined straight to the side hem.
		dpP0.X = 0
        dpP0.Y = FrontFinLength - 3
        AddLineBP(dpP0, FSideHem)
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = 0
        dpP1.Y = FrontFinLength - 3 - udtSetting.SeamAll
	End Sub
	''' <summary>
	''' Sets the front and back waist-level offsets. Dresses and jumpsuits go by ULength: 1 gives
	''' zero, 2 and 3 give RaiseWaist, and any other value leaves both outputs as passed in. Other
	''' garments start from RaiseWaist and add BeltWidth on each belted side, so BeltWidth 1.5 and
	''' RaiseWaist 0.5 give 2.0 for a belted front and 0.5 for an unbelted back.
	''' </summary>
	Friend Sub GetDressWaistLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)
		Select Case giGarmentType
			Case gtDress, gtJumpsuit  'Sheath/Princess
				Select Case udtStyle.ULength 'one piece dress has waist length option
					Case 1
						FrontFinLength = 0.0#
						BackFinLength = 0.0#
					Case 2, 3
						FrontFinLength = udtSetting.RaiseWaist
						BackFinLength = udtSetting.RaiseWaist
				End Select
			Case Else
				If udtStyle.BeltedFront = True Then
					FrontFinLength = udtSetting.BeltWidth + udtSetting.RaiseWaist
				Else
					FrontFinLength = udtSetting.RaiseWaist
				End If
				If udtStyle.BeltedBack = True Then
					BackFinLength = udtSetting.BeltWidth + udtSetting.RaiseWaist
				Else
					BackFinLength = udtSetting.RaiseWaist
				End If
		End Select
	End Sub
	''' <summary>
	''' Places the center-front hem point CfHem at X 0 and the side hem FSideHem, both passed by
	''' reference, for dresses and skirts; other garment types leave both untouched. HemlineSweep 3
	''' moves the side hem 1 off FSideHip.X, to the right for body side 0 and to the left for side
	''' 1; any other body side leaves FSideHem as it was.
	''' </summary>
	Friend Sub CalcFrontDropSkirtHemline(ByRef CfHem As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)

		' Must run first: the cases below read FrontFinLength and SideFrontFinLength, which this
		' call fills through the module fields; outputs it skips keep values from earlier
		' routines.
		GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
		Select Case giGarmentType
			Case gtDress
				Select Case udtStyle.ULength
					' Short lengths: center front drops to FrontHemDepth for hem shape 3,
					' otherwise to CfExtension, and the side hem stays on Y=0.
					Case 0, 1, 2  'Sheath/Princess
						Select Case udtStyle.HemShape
							Case 3 'dropped center front skirt
                                CfHem.X = 0.0#
                                CfHem.Y = -udtSetting.FrontHemDepth
                            Case Else
                                CfHem.X = 0.0#
                                CfHem.Y = -udtSetting.CfExtension
                        End Select
                        Select Case udtStyle.HemlineSweep
							Case 3
								Select Case giFBodySide
									Case 0
										FSideHem.X = FSideHip.X + 1
										FSideHem.Y = 0.0#
									Case 1
										FSideHem.X = FSideHip.X - 1
										FSideHem.Y = 0.0#
                                End Select
                            Case Else
                                FSideHem.X = FSideHip.X
                                FSideHem.Y = 0.0#
                        End Select
                    ' Longer lengths follow the GetSkirtFinLength offsets: ULength 4, component 5,
                    ' shape 3, FinLength 2, FrontHemDepth 3 and CfExtension 0.5 give
                    ' FrontFinLength -5, so CfHem.Y = -5.5, and FSideHem.Y = -2.
                    Case 3, 4
                        CfHem.X = 0.0#
                        CfHem.Y = FrontFinLength - udtSetting.CfExtension
                        Select Case udtStyle.HemlineSweep
                            Case 3
                                Select Case giFBodySide
                                    Case 0
                                        FSideHem.X = FSideHip.X + 1
                                        FSideHem.Y = SideFrontFinLength
                                    Case 1
                                        FSideHem.X = FSideHip.X - 1
                                        FSideHem.Y = SideFrontFinLength
                                End Select
                            Case Else
                                FSideHem.X = FSideHip.X
                                FSideHem.Y = SideFrontFinLength
                        End Select
                End Select
			' Skirts take center front from FrontFinLength less CfExtension and keep the side on
			' Y=0; shape 3 with FrontHemDepth 4 and CfExtension 0 puts CfHem at -4.
			Case gtSkirt
                CfHem.X = 0.0#
                CfHem.Y = FrontFinLength - udtSetting.CfExtension
				Select Case udtStyle.HemlineSweep
					Case 3
						Select Case giFBodySide
							Case 0
								FSideHem.X = FSideHip.X + 1
								FSideHem.Y = 0.0#
							Case 1
                                FSideHem.X = FSideHip.X - 1
                                FSideHem.Y = 0.0#
                        End Select
                    Case Else
                        FSideHem.X = FSideHip.X
                        FSideHem.Y = 0.0#
                End Select
        End Select
	End Sub
	''' <summary>
	''' Back counterpart of CalcFrontDropSkirtHemline: refreshes the length fields, then places
	''' CbHem on center back at X = -gdBodyWidth and BSideHem from BSideHip. Hem shape 7 drops
	''' center back by FrontHemDepth in the short-dress and skirt cases, and HemlineSweep 3 shifts
	''' the side by 1 the opposite way to the front: left for body side 0, right for side 1.
	''' </summary>
	Friend Sub CalcBackDropSkirtHemline(ByRef CbHem As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.ULength
                    Case 1, 2
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.CbExtension
                        Select Case udtStyle.HemShape
                            Case 7 'dropped center back skirt
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = -udtSetting.FrontHemDepth
                            Case Else
                                CbHem.X = -gdBodyWidth
                                CbHem.Y = -udtSetting.CbExtension
                        End Select
                        Select Case udtStyle.HemlineSweep
                            Case 3
                                Select Case giBBodySide
                                    Case 0
                                        BSideHem.X = BSideHip.X - 1
                                        BSideHem.Y = 0.0#
                                    Case 1
                                        BSideHem.X = BSideHip.X + 1
                                        BSideHem.Y = 0.0#
                                End Select
                            Case Else
                                BSideHem.X = BSideHip.X
                                BSideHem.Y = 0.0#
                        End Select
                    ' ULength 3 and 4 read BackFinLength and SideBackFinLength from the call
                    ' above; BackFinLength -7 with CbExtension 1 gives CbHem.Y = -8.
                    Case 3, 4
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = BackFinLength - udtSetting.CbExtension
                        Select Case udtStyle.HemlineSweep
                            Case 3
                                Select Case giBBodySide
                                    Case 0
                                        BSideHem.X = BSideHip.X - 1
                                        BSideHem.Y = SideBackFinLength
                                    Case 1
                                        BSideHem.X = BSideHip.X + 1
                                        BSideHem.Y = SideBackFinLength
                                End Select
                            Case Else
                                BSideHem.X = BSideHip.X
                                BSideHem.Y = SideBackFinLength
                        End Select
                End Select
            Case gtSkirt
                Select Case udtStyle.HemShape
                    Case 7 'dropped center back skirt
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.FrontHemDepth
                    Case Else
                        CbHem.X = -gdBodyWidth
                        CbHem.Y = -udtSetting.CbExtension
                End Select
                Select Case udtStyle.HemlineSweep
                    Case 3
                        Select Case giBBodySide
                            Case 0
                                BSideHem.X = BSideHip.X - 1
                                BSideHem.Y = 0.0#
                            Case 1
                                BSideHem.X = BSideHip.X + 1
                                BSideHem.Y = 0.0#
                        End Select
                    Case Else
                        BSideHem.X = BSideHip.X
                        BSideHem.Y = 0.0#
                End Select
        End Select
	End Sub
	''' <summary>
	''' Draws the three front pieces of a princess-panel garment, from the side panel inward, each
	''' after choosing its layer by garment type and component (1 and 3 upper, 5 lower). Each piece
	''' gets its dart legs and markings for components 1 and 3, seams or box pleats from dart points
	''' to hem points, and its hem segment; the segment lengths plus gdFHemlineExt are summed into
	''' gdFHemline. FCenterHem is passed by reference and, for neckline 29, moves to XbustD and
	''' drops by FrontHemDepth before the inner pieces use it.
	''' </summary>
	Friend Sub SkirtFrontPrincessPanelHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef FPanelHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef SideFLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        Dim XbustD As Double
        Dim Xleng As Double 'x notch for side seam
        Dim xLength2 As Double = 0.0#
        ' Only XbustD is read from GetExtensions here; it supplies the center hem X for neckline
        ' 29 and the top-stitch line for closure 10.
        modNecklineCalculations.GetExtensions(XbustD, xLength2)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSFront)
                gActiveCAD.SetColor(-1, colUSSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSSFront)
                        gActiveCAD.SetColor(-1, colUSSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSFront)
                        gActiveCAD.SetColor(-1, colLSSFront)
                End Select
        End Select

        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                FilledRectangleMarking(SideFLDartPoint)
        End Select

        ' SsBoxPleat replaces each plain seam line with a box-pleat drawing between the same two
        ' points.
        If udtStyle.SsBoxPleat Then
            DrawPrincessSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
        Else
            AddLineBP(FPanelHem, SideFLDartPoint)
        End If
        ' With a hemline treatment the hem segment is a bare line; otherwise DrawHemline draws it.
        If udtStyle.HemlineTreatment > 0 Then
            AddLineBP(FSideHem, FPanelHem)
        Else
            DrawHemline(FSideHem, FPanelHem)
        End If

        ' The side panel's hem length is kept in Xleng so the side-front step can start gdFHemline
        ' from it.
        Xleng = LINELENGTH(FSideHem, FPanelHem)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSFront)
                gActiveCAD.SetColor(-1, colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select
        End Select
        ' The neckline 29 move happens before any piece that uses FCenterHem is drawn, so the
        ' side-front seam, the hem segments and gdFHemline all see the moved point, as does the
        ' caller.
        If udtStyle.FNeckline = 29 Then
            FCenterHem.X = XbustD
            FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
        End If
        Select Case giComponentFlag
            Case 1, 3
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
        ' gdFHemline is assigned here, not added to, so any earlier value is dropped; a side
        ' segment of 4 and this segment of 5 give 9.
        gdFHemline = LINELENGTH(FPanelHem, FCenterHem) + Xleng
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUFront)
                gActiveCAD.SetColor(-1, colUFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select

        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
        End Select

        If udtStyle.SsBoxPleat Then
            DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
        Else
            AddLineBP(FCenterHem, FLDartPoint)
        End If

        ' Closure 10 draws a line from the center hem up to (XbustD, 0) and a vertical from the
        ' center hem's X down to the CfHem level in place of the center hem segment; the total
        ' below still adds the FCenterHem–CfHem distance.
        Select Case udtStyle.UClosure
            Case 10 '/*FL Top stitch*/
                dpP0.X = XbustD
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
        ' The straight hem allowance outline is drawn only when seam allowances are on and the
        ' hemline treatment text is "None".
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
            End If
        End If
        If udtStyle.FKickPleat Then
            DrawFrontKickPleat(0)
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of the front panel routine, using the back layers, dart points and hem
    ''' points and summing into gdBHemline; it has no neckline or closure cases and draws no kick
    ''' pleat.
    ''' </summary>
    Friend Sub SkirtBackPrincessPanelHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef BPanelHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef SideBLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSBack)
                gActiveCAD.SetColor(-1, colUSSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSSBack)
                        gActiveCAD.SetColor(-1, colUSSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSBack)
                        gActiveCAD.SetColor(-1, colLSSBack)
                End Select
        End Select
        Select Case giComponentFlag
            Case 1, 3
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
        Dim Xleng As Double
        Xleng = LINELENGTH(BSideHem, BPanelHem)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSBack)
                gActiveCAD.SetColor(-1, colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSBack)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
        End Select

        Select Case giComponentFlag
            Case 1, 3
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
        ' As on the front, gdBHemline is reset here to the total of the two outer hem segments
        ' before the center segment is added.
        gdBHemline = LINELENGTH(BPanelHem, BCenterHem) + Xleng
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack)
                gActiveCAD.SetColor(-1, colUBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLBack)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select

        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(BLDartPoint, WaistLeftDart)
                FilledRectangleMarking(BLDartPoint)
        End Select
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
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
            End If
        End If
    End Sub
	''' <summary>
	''' Front princess-panel drawing for ruched skirts: with the "Ruched" lower style, the
	''' side-front piece's seams and hem end at copies of FCenterHem and FPanelHem lowered by
	''' FinLength × (SkirtGathers − 1), leaving extra length to gather. The side panel and center
	''' front use the unlowered points, and gdFHemline is measured between the unlowered FPanelHem
	''' and FCenterHem.
	''' </summary>
	Friend Sub SkirtFrontRuchedHemShapes(ByRef CfHem As modStructures.Point2d, ByRef FCenterHem As modStructures.Point2d, ByRef FPanelHem As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef FLDartPoint As modStructures.Point2d, ByRef SideFLDartPoint As modStructures.Point2d, ByRef FSideHip As modStructures.Point2d, ByRef FSideHem As modStructures.Point2d)
        Dim XbustD As Double
        Dim CFTemp As modStructures.Point2d
        Dim FSTemp As modStructures.Point2d
        Dim Xleng As Double 'x notch for side seam
        Select Case udtStyleText.LStyle
            Case "Ruched"
                CFTemp.X = FCenterHem.X
                ' With SkirtGathers 1.5 and FinLength 20 both copies sit 10 below FCenterHem. Only
                ' the "Ruched" style sets them, and they are taken before the neckline 29 move
                ' further down.
                CFTemp.Y = FCenterHem.Y - (udtSetting.SkirtGathers * udtSetting.FinLength - udtSetting.FinLength)
                FSTemp.X = FPanelHem.X
                FSTemp.Y = CFTemp.Y
        End Select

        Dim xLength0 As Double = 0.0#
        modNecklineCalculations.GetExtensions(XbustD, xLength0)

        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSFront)
                gActiveCAD.SetColor(-1, colUSSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSSFront)
                        gActiveCAD.SetColor(-1, colUSSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSFront)
                        gActiveCAD.SetColor(-1, colLSSFront)
                End Select
        End Select

        Select Case giComponentFlag
            Case 1, 3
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

        Xleng = LINELENGTH(FSideHem, FPanelHem)

        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSFront)
                gActiveCAD.SetColor(-1, colUSFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSFront)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSFront)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select
        End Select
        If udtStyle.FNeckline = 29 Then
            FCenterHem.X = XbustD
            FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
        End If
        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(SideWaistRightDart, SideFLDartPoint)
                AddLineBP(WaistLeftDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
                FilledRectangleMarking(SideFLDartPoint)
        End Select
        If udtStyle.SsBoxPleat Then
            DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, CFTemp)
        Else
            AddLineBP(CFTemp, FLDartPoint)
        End If
        ' With box pleats the pleat runs to FPanelHem; without, the seam runs to the lowered
        ' FSTemp.
        If udtStyle.SsBoxPleat Then
            DrawSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
        Else
            AddLineBP(FSTemp, SideFLDartPoint)
        End If
        If udtStyle.HemlineTreatment > 0 Then
            AddLineBP(FSTemp, CFTemp)
        Else
            DrawHemline(FSTemp, CFTemp)
        End If
        gdFHemline = LINELENGTH(FPanelHem, FCenterHem) + Xleng
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUFront)
                gActiveCAD.SetColor(-1, colUFront)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLFront)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select

        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
        End Select

        If udtStyle.SsBoxPleat Then
            DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
        Else
            AddLineBP(FCenterHem, FLDartPoint)
        End If
        Select Case udtStyle.UClosure
            Case 10 '/*FL Top stitch*/
                dpP0.X = XbustD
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
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
            End If
        End If
        If udtStyle.FKickPleat Then
            DrawFrontKickPleat(0)
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of the ruched front: with the "Ruched" lower style, the side-back piece's
    ''' seams and hem end at copies of BCenterHem and BPanelHem lowered by FinLength × (SkirtGathers
    ''' − 1), while gdBHemline is measured on the unlowered points.
    ''' </summary>
    Friend Sub SkirtBackRuchedHemShapes(ByRef CbHem As modStructures.Point2d, ByRef BCenterHem As modStructures.Point2d, ByRef BPanelHem As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef SideWaistRightDart As modStructures.Point2d, ByRef SideWaistLeftDart As modStructures.Point2d, ByRef BLDartPoint As modStructures.Point2d, ByRef SideBLDartPoint As modStructures.Point2d, ByRef BSideHip As modStructures.Point2d, ByRef BSideHem As modStructures.Point2d)
        Dim Xleng As Double
        Dim CBTemp As modStructures.Point2d
        Dim BSTemp As modStructures.Point2d
        Select Case udtStyleText.LStyle
            Case "Ruched"
                CBTemp.X = BCenterHem.X
                CBTemp.Y = BCenterHem.Y - (udtSetting.SkirtGathers * udtSetting.FinLength - udtSetting.FinLength)
                BSTemp.X = BPanelHem.X
                BSTemp.Y = CBTemp.Y
        End Select
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSSBack)
                gActiveCAD.SetColor(-1, colUSSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSSBack)
                        gActiveCAD.SetColor(-1, colUSSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSSBack)
                        gActiveCAD.SetColor(-1, colLSSBack)
                End Select
        End Select
        Select Case giComponentFlag
            Case 1, 3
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
        Xleng = LINELENGTH(BSideHem, BPanelHem)
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUSBack)
                gActiveCAD.SetColor(-1, colUSBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLSBack)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select
        End Select
        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(SideBLDartPoint, SideWaistLeftDart)
                AddLineBP(BLDartPoint, WaistRightDart)
                FilledRectangleMarking(BLDartPoint)
                FilledRectangleMarking(SideBLDartPoint)
        End Select
        ' With box pleats the pleat runs to the unlowered BCenterHem; the plain seam runs to
        ' CBTemp.
        If udtStyle.SsBoxPleat Then
            DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
        Else
            AddLineBP(CBTemp, BLDartPoint)
        End If
        If udtStyle.SsBoxPleat Then
            DrawSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
        Else
            AddLineBP(BSTemp, SideBLDartPoint)
        End If
        If udtStyle.HemlineTreatment > 0 Then
            AddLineBP(BSTemp, CBTemp)
        Else
            DrawHemline(BSTemp, CBTemp)
        End If
        gdBHemline = LINELENGTH(BPanelHem, BCenterHem) + Xleng
        Select Case giGarmentType
            Case gtTop, gtJacket, gtSheath
                gActiveCAD.SetLayer(-1, lyUBack)
                gActiveCAD.SetColor(-1, colUBack)
            Case gtDress, gtSkirt
                Select Case giComponentFlag
                    Case 1, 3
                        gActiveCAD.SetLayer(-1, lyUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, lyLBack)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select
        Select Case giComponentFlag
            Case 1, 3
                AddLineBP(BLDartPoint, WaistLeftDart)
                FilledRectangleMarking(BLDartPoint)
        End Select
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
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Draws a left front shirt-tail hem on the upper-front layer, with X running negative from
    ''' center front. A straight run at hem level less CfExtension reaches a third of FHip, an arc
    ''' rises 1.5 by 0.67 of FHip, a second arc rises to 3 above the hem at FHip plus Addfit, and
    ''' the side seam joins FSideWaist to that end.
    ''' </summary>
    Friend Sub SheathShirtTailHemShapeFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Dim Addfit As Double = 0.0#
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        FrontFinLength = -(udtSetting.FinLength)
        ' A WaistFit other than 3 pushes the side end 0.5 further out.
        If udtStyle.WaistFit <> 3 Then Addfit = 0.5
        dpP0.X = 0
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        ' With FHip 9, FinLength 20, CfExtension 0 and Addfit 0.5: straight from (0, -20) to (-3,
        ' -20), arc to (-6.03, -18.5), then arc through (-6.75, -18) to (-9.5, -17).
        dpP1.X = -(FHip) / 3
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(FHip) / 3
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip / 3 + 0.25)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        dpP2.X = -(FHip) * 0.67
        dpP2.Y = FrontFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(FHip) * 0.67
        dpP0.Y = FrontFinLength + 1.5
        dpP1.X = -(FHip) * 0.75
        dpP1.Y = FrontFinLength + 2
        dpP2.X = -(FHip) - Addfit
        dpP2.Y = FrontFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = -(FHip) - Addfit
        dpP1.Y = FrontFinLength + 3
        AddLineBP(FSideWaist, dpP1)
    End Sub
    ''' <summary>
    ''' Back shirt tail with the same profile, measured from center back at X = -gdBodyWidth toward
    ''' the side by fractions of BHip. CbExtension enters twice, in BackFinLength and again on the
    ''' center run, so FinLength 20 and CbExtension 1 put the center at Y -22 and the upper end at
    ''' -18. No layer is selected, so it draws on whatever layer is current.
    ''' </summary>
    Friend Sub SheathShirtTailHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
        Dim Addfit As Double = 0.0#
        BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)
        If udtStyle.WaistFit <> 3 Then Addfit = 0.5
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - BHip / 3)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BHip / 3)
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - BHip / 3 - 0.25)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        dpP2.X = -(gdBodyWidth - BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth - BHip * 0.67)
        dpP0.Y = BackFinLength + 1.5
        dpP1.X = -(gdBodyWidth - BHip * 0.75)
        dpP1.Y = BackFinLength + 2
        dpP2.X = -(gdBodyWidth - (BHip + Addfit))
        dpP2.Y = BackFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = -(gdBodyWidth - (BHip + Addfit))
        dpP1.Y = BackFinLength + 3
        AddLineBP(BSideWaist, dpP1)
    End Sub

    ''' <summary>
    ''' Princess-line front shirt tail. The center-front panel gets a dart leg, a straight hem from
    ''' center front to the dart X and its hem allowance outline; the side-front panel gets a dart
    ''' leg and a curved tail from the side waist down to the dart's hem point. The hem sits at
    ''' -(FinLength + CfExtension), and all arguments are by value, so the caller's points stay
    ''' unchanged.
    ''' </summary>
    Friend Sub SheathPrincessShirtTailHemShapeFront(ByVal DartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        Dim Addfit As Double = 0.0#
        FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
        If udtStyle.WaistFit <> 3 Then Addfit = 0.5
        ' WaistFit 3 measures the side from the waist instead, so FSideWaist.X -8 gives FHip 8.
        If udtStyle.WaistFit = 3 Then FHip = System.Math.Abs(FSideWaist.X)
        HemAllowance = udtSetting.SeamAll
        LDartPoint.X = DartPoint.X
        LDartPoint.Y = -udtSetting.LFDartLength
        gActiveCAD.SetLayer(-1, lyUFront)
        gActiveCAD.SetColor(-1, colUFront)
        ' With the hem at or above the dart end, FindInt cuts the dart leg with the hem line from
        ' X 0 to -FHip; otherwise the leg reaches the marked dart point and a vertical joins it to
        ' the hem.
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
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = FrontFinLength
        DrawHemline(dpP0, dpP1)
        ' Hem allowance outline: a vertical at LDartPoint.X less SeamAll, running down
        ' HemAllowance, then across to center front; SeamAll 0.625 and dart X -4 put it at X
        ' -4.625.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = LDartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        gActiveCAD.SetLayer(-1, lyUSFront)
        gActiveCAD.SetColor(-1, colUSFront)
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
        ' Tail construction: the straight leg from (FSideWaist.X, 0) to the side hem end at -(FHip
        ' + Addfit) is measured, and Locate, given the hem end, the waist and a third of that
        ' length, returns P0; the seam is drawn from the waist to P0, and P5 is found on the rest
        ' of the leg.
        dpP0.X = FSideWaist.X
        dpP0.Y = 0
        dpP1.X = -(FHip + Addfit)
        dpP1.Y = FrontFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP1, dpP0, LegLength / 3, P0)
        AddLineBP(dpP0, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, dpP0, LegLength / 2, P5)
        Locate(P0, dpP0, 0.5, P1)
        LinePt(P0, P1, 0.5, -gdRAngle, P2)
        ' Along the hem line Locate gives P3 at one third and P4 at two thirds; P3 is then snapped
        ' to the dart X, and dpP2 = (P4.X, P5.Y) becomes the turn of the tail.
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = -(FHip + Addfit)
        dpP1.Y = FrontFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)
        Locate(dpP0, dpP1, LegLength / 3 * 2, P4)
        P3.X = LDartPoint.X
        dpP2.X = P4.X
        dpP2.Y = P5.Y
        dpP1.X = P3.X - 0.25
        dpP1.Y = FrontFinLength
        ' Two arcs finish the tail: dpP2 to the dart's hem point P3, with control 0.25 left of P3
        ' on the hem, and P0 to dpP2, with control 0.25 right of P0.
        AddArcBP(dpP2, dpP1, P3)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y
        AddArcBP(P0, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Back princess shirt tail: hem at -FinLength, dart end LBDartLength below Y 0, center back at
    ''' X = -gdBodyWidth, allowance outline at SeamAll right of the dart X, and the tail built
    ''' toward the side at -(gdBodyWidth - BHip). The intersection test here is strict, so a hem
    ''' exactly at the dart end takes the dart-point branch.
    ''' </summary>
    Friend Sub SheathPrincessShirtTailHemShapeBack(ByVal BUDartPoint As modStructures.Point2d, ByVal WaistRightDart As modStructures.Point2d, ByVal WaistLeftDart As modStructures.Point2d, ByVal BSideWaist As modStructures.Point2d, ByVal BHip As Double)
        Dim Addfit As Double = 0.0#
        BackFinLength = -udtSetting.FinLength
        If udtStyle.WaistFit <> 3 Then Addfit = 0.5
        HemAllowance = udtSetting.SeamAll
        LDartPoint.X = BUDartPoint.X
        LDartPoint.Y = -udtSetting.LBDartLength
        gActiveCAD.SetLayer(-1, lyUBack)
        gActiveCAD.SetColor(-1, colUBack)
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

        If udtSetting.SeamAll > 0 Then
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = LDartPoint.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
        gActiveCAD.SetLayer(-1, lyUSBack)
        gActiveCAD.SetColor(-1, colUSBack)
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
        BSideWaist.X = BSideWaist.X
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        ' Same construction as the front: P0 at a third of the leg from the hem end, P5 on the
        ' remainder, P4 at two thirds of the hem, and dpP2 = (P4.X, P5.Y) as the turning point.
        LegLength = LINELENGTH(BSideWaist, dpP1)
        Locate(dpP1, BSideWaist, LegLength / 3, P0)
        AddLineBP(BSideWaist, P0)
        LegLength = LINELENGTH(dpP1, P0)
        Locate(dpP1, BSideWaist, LegLength / 2, P5)
        Locate(P0, BSideWaist, 0.5, P1)
        LinePt(P0, P1, 0.5, gdRAngle, P2)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LINELENGTH(dpP0, dpP1)
        Locate(dpP0, dpP1, LegLength / 3, P3)
        Locate(dpP0, dpP1, LegLength / 3 * 2, P4)
        dpP2.X = P4.X
        dpP2.Y = P5.Y
        ' The first arc runs from the dart's hem point to dpP2 with its control 0.25 right of the
        ' dart X; the second from P0 to dpP2 with its control 0.25 left of P0.
        dpP1.X = LDartPoint.X + 0.25
        dpP1.Y = BackFinLength
        dpP0.X = LDartPoint.X
        dpP0.Y = BackFinLength
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = P0.X - 0.25
        dpP1.Y = P0.Y
        AddArcBP(P0, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Skirt form of the left front shirt tail: the same straight run and two arcs as the sheath
    ''' version, with the side end a fixed 0.5 beyond FHip, but it selects no layer and draws no
    ''' side seam, so FSideWaist is not read.
    ''' </summary>
    Friend Sub SkirtShirtTailHemShapeFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
        FrontFinLength = -(udtSetting.FinLength)
        dpP0.X = 0
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip) / 3
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(FHip) / 3
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip / 3 + 0.25)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        dpP2.X = -(FHip) * 0.67
        dpP2.Y = FrontFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(FHip) * 0.67
        dpP0.Y = FrontFinLength + 1.5
        dpP1.X = -(FHip) * 0.75
        dpP1.Y = FrontFinLength + 2
        dpP2.X = -(FHip) - 0.5
        dpP2.Y = FrontFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)
    End Sub
    ''' <summary>
    ''' Skirt form of the back shirt tail: the sheath back profile with a fixed 0.5 outward at the
    ''' side and no side seam; CbExtension again counts twice at center back, and no layer is
    ''' selected.
    ''' </summary>
    Friend Sub SkirtShirtTailHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
        BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - BHip / 3)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BHip / 3)
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - BHip / 3 - 0.25)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        dpP2.X = -(gdBodyWidth - BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth - BHip * 0.67)
        dpP0.Y = BackFinLength + 1.5
        dpP1.X = -(gdBodyWidth - BHip * 0.75)
        dpP1.Y = BackFinLength + 2
        dpP2.X = -(gdBodyWidth - (BHip + 0.5))
        dpP2.Y = BackFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)
    End Sub
	''' <summary>
	''' Right-hand front shirt tail: the left front profile mirrored to positive X with a fixed 0.5
	''' beyond FHip, on the upper-front layer, closed by the side seam from FSideWaist; FHip 9,
	''' FinLength 20 and CfExtension 0 give (0, -20) to (3, -20), an arc to (6.03, -18.5) and an arc
	''' to (9.5, -17).
	''' </summary>
	Friend Sub SheathShirtTailRightHemShapeFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)
		gActiveCAD.SetLayer(-1, lyUFront)
		gActiveCAD.SetColor(-1, colUFront)
		FrontFinLength = -(udtSetting.FinLength)
		dpP0.X = 0
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = (FHip) / 3
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = (FHip) / 3
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = (FHip) / 3 + 0.25
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        dpP2.X = (FHip) * 0.67
        dpP2.Y = FrontFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = (FHip) * 0.67
        dpP0.Y = FrontFinLength + 1.5
        dpP1.X = (FHip) * 0.75
        dpP1.Y = FrontFinLength + 2
        dpP2.X = FHip + 0.5
        dpP2.Y = FrontFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = FHip + 0.5
        dpP1.Y = FrontFinLength + 3
        AddLineBP(FSideWaist, dpP1)
    End Sub
    ''' <summary>
    ''' Right-hand back shirt tail: the offsets from center back are subtracted, so X moves further
    ''' negative from -gdBodyWidth, and gdBodyWidth 10 with BHip 9 puts the side end at -19.5. No
    ''' layer is selected, and CbExtension counts twice at center back as in the left version.
    ''' </summary>
    Friend Sub SheathShirtTailRightHemShapeBack(ByRef BSideWaist As modStructures.Point2d, ByRef BHip As Double)
        BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + BHip / 3)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth + BHip / 3)
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + BHip / 3 + 0.25)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        dpP2.X = -(gdBodyWidth + BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth + BHip * 0.67)
        dpP0.Y = BackFinLength + 1.5
        dpP1.X = -(gdBodyWidth + BHip * 0.75)
        dpP1.Y = BackFinLength + 2
        dpP2.X = -(gdBodyWidth + (BHip + 0.5))
        dpP2.Y = BackFinLength + 3
        AddArcBP(dpP0, dpP1, dpP2)
        dpP1.X = -(gdBodyWidth + (BHip + 0.5))
        dpP1.Y = BackFinLength + 3
        AddLineBP(BSideWaist, dpP1)
    End Sub
End Module
