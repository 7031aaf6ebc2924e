' Places named back-view drawing symbols that show princess, panel and torso darts for the style
' recorded in udtStyle and udtStyleText. Both routines use one pattern: they set the shared
' SymbolName and then pass it with the same point dpP0 to PlaceBackDrawingSymbolBP, so what is
' drawn depends only on which cases are reached. GetBackDartsDrawing runs two passes: one for the
' bodice and panel seams, then one for hem-length pieces chosen by HemlineSweep, HemShape,
' TrainStyle and the current iLength. GetDressBackDartsDrawing first calls GetDrawingLength and
' replaces the hem pass with checks on ULength. Both routines finish by handing off to a
' torso-dart routine when NumBTorsoDarts is above zero.
Option Strict Off
Option Explicit On

Partial Module modDrawingsBack
	
	' ********************************************************************************************************
	' GetBackDartsDrawing
	'
	' Created: 06/06/09
	'
	' Description:  DXF/DWG code for back of garment is located here, including vertical princess dart drawing.
    '               Also located in this routine is back torso dart drawing, for tops and jumpsuits.
	' ********************************************************************************************************
	Friend Sub GetBackDartsDrawing()
		' The first pass draws bodice seams only. A BDarts value outside 1 to 4, such as 0, skips
		' both passes and can at most produce torso darts. iLength is read later as it stands,
		' because this routine does not call GetDrawingLength.
		Select Case udtStyle.BDarts
			Case 1
				' Each of the four BDarts cases begins with EmpirePrincess, with no condition in
				' this routine.
				SymbolName = "EmpirePrincess"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				' Sundress and Halter use the square-shoulder variant. "Bandeau" matches an empty
				' Case, so it gets no shoulder symbol at all.
				Select Case udtStyleText.UStyle
						'If bodice dart style is chosen
					Case "Sundress", "Halter"
						SymbolName = "SunSqShoulderPrincess"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						'If not bodice dart style , draw shoulder seams
                    Case "Bandeau"
                    ' Here BYoke alone picks the yoke variant. The dress routine below also
                    ' requires UStyle to be "Yoked".
                    Case Else
                        ' Draw shoulder princess darts
                        If udtStyle.BYoke Then
                            SymbolName = "YokeShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "ShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

				End Select
				
				'print code for back darts
			Case 2
				
				SymbolName = "EmpirePrincess"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				' ArmholeType values 1, 2 and 4 each map to one armscye symbol. Type 0 branches
				' further on style, and any other value places nothing beyond EmpirePrincess.
				Select Case udtStyle.ArmholeType
					Case 1
						SymbolName = "ArmscyePrincess"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 2
						SymbolName = "CasualArmscyePrincess"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "SleevelessArmscyePrincess"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 0
						Select Case udtStyleText.UStyle
							Case "Ballet"
								' A Ballet style draws an off-shoulder armscye only for necklines
								' 2 and 3; any other neckline adds nothing.
								Select Case udtStyle.BNeckline
									Case 2
										SymbolName = "OffShoulderScoopArmscye"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									Case 3
										SymbolName = "OffShoulderVArmscye"
										PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End Select
								
							Case Else
								SymbolName = "JumperArmscyePrincess"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
				
			' Unlike cases 1, 2 and 4, this case places a fixed pair of symbols that do not depend
			' on armhole or style.
			Case 3 'code for back bodice slash dart
				SymbolName = "EmpirePrincess"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				SymbolName = "BNecklinePrincess"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
			Case 4
				SymbolName = "EmpirePrincess"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				SymbolName = "EmpirePrincessPanel"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				
				' Uses the same armhole mapping as case 2 (1, 2, 4, 0), with panel versions of the
				' symbols.
				Select Case udtStyle.ArmholeType
					Case 1
						SymbolName = "PrincessPanel"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
					Case 2
						SymbolName = "CasualPrincessPanel"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 4
						SymbolName = "SleevelessPrincessPanel"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
					Case 0
						SymbolName = "JumperPrincessPanel"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				End Select
				
				' ShoulderPrincess is placed for every style here, whereas case 1 leaves it out
				' for Sundress, Halter and Bandeau.
				SymbolName = "ShoulderPrincess"
				PlaceBackDrawingSymbolBP(SymbolName, dpP0)
				'Dress hem style with back princess dart
				Select Case udtStyle.HemlineSweep
					' Straight sweeps stack the panel pieces. For iLength 3 this gives
					' PrincessPanelShort, then PrincessPanelKnee, then PrincessPanelLong. For
					' iLength 1 it gives only the short piece.
					Case 1, 3
						SymbolName = "PrincessPanelShort"
						PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						
						Select Case iLength
							Case 2
								SymbolName = "PrincessPanelKnee"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "PrincessPanelKnee"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								SymbolName = "PrincessPanelLong"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
						
					' Flared sweeps place exactly one panel piece. Any iLength other than 2 or 3
					' falls back to PrincessPanelShort. A HemlineSweep outside 1 to 3 places no
					' panel hem piece.
					Case 2
						Select Case iLength
							Case 2
								SymbolName = "FlaredPrincessPanelKnee"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case 3
								SymbolName = "FlaredPrincessPanelLong"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							Case Else
								SymbolName = "PrincessPanelShort"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
						End Select
				End Select
		End Select
		
		
		' The second pass adds princess hem pieces for all four dart styles, so for BDarts 4 these
		' land on top of the panel pieces above.
		Select Case udtStyle.BDarts
			Case 1, 2, 3, 4
				Select Case udtStyle.HemlineSweep
					Case 1, 3 ' Straight hemline with or without slit or hip darts.
						Select Case udtStyle.HemShape
							' Mini slit.
							Case 2
								SymbolName = "PrincessShirtTailBackShort"
								PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							' When HemShape is not 2, TrainStyle 2 suppresses PrincessShort. A
							' shirt-tail hem (HemShape 2) always gets its short piece.
							Case Else
								'Drawing Code for princessdart dress
								If udtStyle.TrainStyle <> 2 Then
									SymbolName = "PrincessShort"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								End If
						End Select
						
						' Pieces longer than the short one are added only when there is no train
						' (TrainStyle 0). iLength 1 adds nothing more here.
						If udtStyle.TrainStyle = 0 Then
							Select Case iLength
								Case 2
									Select Case udtStyle.HemShape
										Case 2
											SymbolName = "PrincessShirtTailBackKnee"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case Else
											SymbolName = "PrincessKnee"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
								Case 3
								    ' At full length, a shirt-tail hem uses the single
								    ' PrincessShirtTailBackLong piece. Other hems stack
								    ' PrincessKnee and PrincessLong.
								    Select Case udtStyle.HemShape
										Case 2
											SymbolName = "PrincessShirtTailBackLong"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
										Case Else
											SymbolName = "PrincessKnee"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
											SymbolName = "PrincessLong"
											PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									End Select
							End Select
						End If
						
					Case 2
						' A flared sweep with a train adds no hem piece in this pass, not even the
						' short one. Example: TrainStyle 0 and iLength 3 place FlaredKnee,
						' FlaredLong and FlaredPrincessLong, in that order.
						If udtStyle.TrainStyle = 0 Then
							Select Case iLength
								' Short dress with the main panel cut short.
								Case 1
									SymbolName = "PrincessShort"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 2
									SymbolName = "FlaredKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "FlaredPrincessKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
								Case 3
									SymbolName = "FlaredKnee"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "FlaredLong"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
									SymbolName = "FlaredPrincessLong"
									PlaceBackDrawingSymbolBP(SymbolName, dpP0)
							End Select
						End If
				End Select
		End Select
		
		' Draw back torso darts only if necessary.
		If udtStyle.NumBTorsoDarts > 0 Then
			' Torso darts are placed last, after all seam and hem symbols. The Wrap Dress path of
			' the dress routine makes this same call with (True, True).
			GetBackTorsoDartsDrawing(True, True)
		End If
	End Sub
	
	' ********************************************************************************************************
	' GetDressBackDartsDrawing
	'
	' Created: 07/22/09
	'
	' Description:  Performs the same function as GetBackDartsDrawing() above, but adds the ability to write code
	'               for all dress construction drawings, not just the hem style code that is included in that routine.
	' ********************************************************************************************************
    Friend Sub GetDressBackDartsDrawing()
        ' Runs before any symbol is placed and is passed the module's length, pant-leg and closure
        ' variables.
        GetDrawingLength(iLength, sLength, sPantLeg, sClosure, sBClosure)

        ' This version has no hem pass. ULength 0, 1 and 4 gate the empire symbols, and ULength 4
        ' also adds the short piece for each dart style.
        Select Case udtStyle.BDarts
            Case 1
                ' The user may or may not have the option to draw the torso dart in skirts.
                Select Case udtStyle.ULength
                    ' Other ULength values skip EmpirePrincess but still get the shoulder symbols
                    ' below.
                    Case 0, 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyleText.UStyle
                    Case "Sundress", "Halter"
                        SymbolName = "SunSqShoulderPrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case "Bandeau"
                    Case Else
                        ' Both conditions must hold: BYoke on a style other than "Yoked" still
                        ' draws plain ShoulderPrincess.
                        If udtStyleText.UStyle = "Yoked" And udtStyle.BYoke Then
                            ' Draw shoulder yoke darts.
                            SymbolName = "YokeShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' Draw shoulder princess darts.
                            SymbolName = "ShoulderPrincess"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
                ' Only ULength 4 adds PrincessShort. The other lengths draw no hem piece in this
                ' routine.
                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 2
                ' Only draw shoulder princess darts if a princess-like bodice style is selected.
                Select Case udtStyleText.UStyle
                    ' Wrap Dress never places EmpirePrincess. ArmscyePrincessWrapExt follows even
                    ' when ArmholeType matches none of 1, 2 or 4.
                    Case "Wrap Dress"
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ArmscyePrincessWrap"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualArmscyePrincessWrap"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessArmscyePrincessWrap"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        SymbolName = "ArmscyePrincessWrapExt"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Ballet gets no armhole-based symbol. Only necklines 2 and 3 add an
                    ' off-shoulder armscye.
                    Case "Ballet"
                        ' The user may or may not have the option to draw the torso dart in skirts.
                        Select Case udtStyle.ULength
                            Case 0, 1, 4
                                SymbolName = "EmpirePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        Select Case udtStyle.BNeckline
                            Case 2
                                SymbolName = "OffShoulderScoopArmscye"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffShoulderVArmscye"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        ' The user may or may not have the option to draw the torso dart in skirts.
                        Select Case udtStyle.ULength
                            Case 0, 1, 4
                                SymbolName = "EmpirePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The same mapping as GetBackDartsDrawing case 2, except that type 0 here
                        ' always gives JumperArmscyePrincess because Ballet is handled separately.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ArmscyePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualArmscyePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "SleevelessArmscyePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 0
                                SymbolName = "JumperArmscyePrincess"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
                ' Applies after any of the three style branches, including Wrap Dress.
                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

            Case 3
                Select Case udtStyle.ULength
                    Case 0, 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                SymbolName = "BNecklinePrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' If princess short exists, draw the princess in "Barbie" mini skirt and dress.
                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
            Case 4
                ' Both empire symbols share one gate, so ULength values other than 0, 1 and 4 draw
                ' neither of them.
                Select Case udtStyle.ULength
                    Case 0, 1, 4
                        SymbolName = "EmpirePrincess"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "EmpirePrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "PrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualPrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleevelessPrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 0
                        SymbolName = "JumperPrincessPanel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' Drawn for every ULength, unlike the empire symbols above.
                SymbolName = "ShoulderPrincess"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' For ULength 4, the stand-alone princess piece and the panel piece are both drawn
                ' short.
                If udtStyle.ULength = 4 Then
                    SymbolName = "PrincessShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PrincessPanelShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If
        End Select
        ' End drawing the shoulder dart.

        ' Begin drawing the back torso princess darts.
        Select Case giGarmentType
            ' Garment type 5 uses the jumpsuit torso routine and is gated on NumBTorsoDarts. Every
            ' other type is also gated on NumBTorsoDarts.
            Case gtJumpsuit
                ' draw torso dart if necessary
                If udtStyle.NumBTorsoDarts > 0 Then GetJumpsuitBackTorsoDartsDrawing()
            ' Non-jumpsuit garments branch on style. Wrap Dress reuses the general torso routine
            ' with (True, True), and every other style uses the dress-specific routine. Jumpsuits
            ' take the branch above whatever their style.
            Case Else
                ' Draw back torso darts only if necessary.
                If udtStyle.NumBTorsoDarts > 0 Then
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            GetBackTorsoDartsDrawing(True, True)
                        Case Else
                            GetDressBackTorsoDartsDrawing()
                    End Select
                End If
        End Select
    End Sub
End Module
