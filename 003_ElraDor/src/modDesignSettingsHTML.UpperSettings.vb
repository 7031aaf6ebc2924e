' Builds the upper "Settings" part of an HTML report by adding table-row fragments to the shared
' string sBodyText. It reads pattern settings from udtSetting, style codes from udtStyle and
' udtStyleText, a measurement from udtMeas, and display units from udtGlobal. Most rows pair a
' textLabel cell with a textData cell. Which rows appear depends on giGarmentType and the style
' codes, and single-cell spacer rows separate the groups. Lengths are multiplied by
' udtGlobal.dUnits and usually rounded to udtGlobal.RoundUnits places before output.
' SeamsAndEaseHTML, GetNeckShapeHTML, GetArmShapeHTML and YokeSettingsHTML are called at fixed
' points, so anything they add follows the rows already written at that point.
Option Strict Off
Option Explicit On

Partial Module modDesignSettingsHTML
	
	''' <summary>
	''' This routine only appends to sBodyText and never clears it, so a second call adds the whole
	''' block again. No table element is opened or closed here, so these rows depend on the caller
	''' placing the text inside a table.
	''' </summary>
	Friend Sub UpperSettingsHTML()
		
		' The divider row and heading row span both columns (colspan 2), so they line up over the
		' two-cell label/data rows below.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
		sBodyText = sBodyText & modConstants.gsBlueDividerSM & vbNewLine
		
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td colspan=""2"">" & vbNewLine
		sBodyText = sBodyText & "<div class=""textTabs"" colspan=""2"">Settings</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		' This call comes after the heading and before any measurement row, so anything it
		' contributes sits directly under "Settings". The extra parentheses make giGarmentType an
		' expression, so it is passed by value even if the parameter is ByRef, and the global
		' cannot be changed through it.
		SeamsAndEaseHTML((giGarmentType))
		
		'Put NeckLine Depthin sBodyText
		Select Case udtStyle.FNeckline
			' Only these front neckline codes get a depth row. The named cases below write
			' nothing, and neither does any unlisted code, such as 0, 25 to 27, or anything above
			' 28.
			Case 1, 2, 3, 5, 6, 9, 10, 11, 12, 14, 16, 17, 24, 28
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Front Neckline Depth:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' Worked example: FNeckDepth 3 with dUnits 2.54 and RoundUnits 1 gives 7.62, shown
				' as 7.6. Math.Round with a digit count rounds exact halves to even by default,
				' and it throws if RoundUnits is outside the range it accepts.
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
				
			Case 4
				'Inverted V or Cross-over
			Case 7
				'Boatneck
			Case 8
				'Jewel
			Case 13
				'Split w/tartan inset
			Case 15
				'Mariner
			Case 18
				'M8
			Case 19
				'M9
			Case 20
				'M10
			Case 21
				'M11
			Case 22
				'M12
			Case 23
				'Straight
		End Select
		
		' The back neckline depth row appears only for codes 1 to 3, 5 and 6. Code 4, codes 7 to
		' 23, and any other value write no row.
		Select Case udtStyle.BNeckline
			Case 1, 2, 3, 5, 6
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Back Neckline Depth:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.BNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
			' This case is empty, so it has the same effect as having no match: nothing is
			' written.
			Case 4, 7 To 23
		End Select
		
		'Put NeckLine Width in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		' Neckline Width, and Neckline Point after it, are written for every garment and every
		' neckline code, unlike the depth rows above.
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Neckline Width:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Neckline Point in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Neckline Point:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		' This spacer row has a single cell, which ends the neckline group before the three
		' side-point rows.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Side/Arm Point in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		' The side arm, waist and hip point rows have no conditions. Each is scaled and rounded
		' the same way as the neckline rows.
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Side/Arm Point:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideArmPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Side/Waist Point in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Side/Waist Point:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideWaistPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Side/Hip Point in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Side/Hip Point:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.SideHipPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Hem Length in sBodyText
		If udtStyle.HemlineTreatment > 0 And udtStyle.HemlineTreatment <> 6 Then
			'Hemline treatment added to length
			iFinLength = udtSetting.FinLength + udtSetting.RuffleWidth
		Else
			' The branch above adds RuffleWidth for any HemlineTreatment code above 0 except 6.
			' Code 0, negative codes and code 6 land here and use FinLength alone. Example:
			' FinLength 20 with RuffleWidth 2 gives 22 above but 20 here. The And above evaluates
			' both tests, because VB's And does not short-circuit.
			iFinLength = udtSetting.FinLength
		End If
		
		' Jumpsuits get no Cb/hem length row. Every other garment type gets one, built from the
		' iFinLength set just above.
		Select Case giGarmentType
			Case gtJumpsuit
				
			Case Else
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Finished Cb/Hem Length:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				' This value uses CInt instead of Math.Round, so it is always a whole number
				' whatever RoundUnits is. Example: iFinLength 22 plus Cb 16 is 38, and 38 × 2.54 =
				' 96.52, shown as 97. CInt rounds exact halves to even, so 92.5 would show as 92.
				sBodyText = sBodyText & "<div class=""textData"">" & CInt((iFinLength + udtMeas.Cb) * udtGlobal.dUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select
		
		'Put Hemline Flare in sBodyText
		'If there is hemline flare
		If udtStyle.HemlineSweep = 2 Then
			'Put HemFlare in sBodyText
			sBodyText = sBodyText & "<tr>" & vbNewLine
			' The flare rows are written only when HemlineSweep is exactly 2, and then both flare
			' width and flare depth are written together. Any other sweep value skips both.
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
			
			'Put FlareDepth in sBodyText
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Hemline Flare Depth:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.FlareDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
			
		End If
		
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Armhole Depth in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Armhole Depth:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		' The Armhole Depth label shows the ArmDropSetting value, scaled and rounded like the
		' other lengths.
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		' This check compares udtStyleText.UStyle with the literal "Peplum" and does not look at
		' giGarmentType, so it can add a Raise Waistline row for any garment type.
		If udtStyleText.UStyle = "Peplum" Then
			'Put RaiseWaist in sBodyText
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=""textLabel"">Raise Waistline:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If
		
		Select Case giGarmentType
			' For dresses and jumpsuits, ULength 2, 3 or 4 shows Raise Waistline, and any other
			' ULength shows Blousing instead, so exactly one of the two appears. All other garment
			' types get neither from this block.
			Case gtDress, gtJumpsuit
				'Put RaiseWaist in sBodyText
				If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Or udtStyle.ULength = 4 Then
					sBodyText = sBodyText & "<tr>" & vbNewLine
					sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=""textLabel"">Raise Waistline:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
					sBodyText = sBodyText & "<td>" & vbNewLine
					sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.RaiseWaist * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
					sBodyText = sBodyText & "</td>" & vbNewLine
					sBodyText = sBodyText & "</tr>" & vbNewLine
				Else
					'Put Blousing in sBodyText
					sBodyText = sBodyText & "<tr>" & vbNewLine
					sBodyText = sBodyText & "<td>" & vbNewLine
					sBodyText = sBodyText & "<div class=""textLabel"">Blousing:</div>" & vbNewLine
					sBodyText = sBodyText & "</td>" & vbNewLine
					sBodyText = sBodyText & "<td>" & vbNewLine
					' Blousing is converted with CInt, so it appears as a whole number, for
					' example 1.2 × 2.54 = 3.048 shows as 3.
					sBodyText = sBodyText & "<div class=""textData"">" & CInt(udtSetting.Blousing * udtGlobal.dUnits) & "</div>" & vbNewLine
					sBodyText = sBodyText & "</td>" & vbNewLine
					sBodyText = sBodyText & "</tr>" & vbNewLine
				End If
			Case Else
		End Select
		
		Select Case giGarmentType
			' This is the reverse of the block above: Hip Depth is shown for every garment type
			' except dresses and jumpsuits.
			Case gtDress, gtJumpsuit
			Case Else
				'Put Hip Depth in sBodyText
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Hip Depth:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select
		
		' This spacer row closes the length and depth group before the three shoulder rows.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Shoulder Height in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		' Shoulder Height, Length and Point are written for every garment type with no conditions.
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Height:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Shoulder Length in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Length:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'Put Shoulder Point in sBodyText
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Shoulder Point:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ShoulderPoint * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		' The Cf and Cb extension rows use the same exclusion as Hip Depth: they are skipped for
		' dresses and jumpsuits and written for everything else.
		Select Case giGarmentType
			Case gtDress, gtJumpsuit
			Case Else
				'Put CFExtension in sBodyText
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Cf/Extension:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
				
				'Put CbExtension in sBodyText
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Cb/Extension</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
		End Select
		
		
		' At most one Button Size row is written. UClosure 3, 4 or 8 takes priority, and BClosure
		' 3 is checked only when UClosure is none of those, so a garment matching both is listed
		' once.
		Select Case udtStyle.UClosure
			Case 3, 4, 8
				'Put ButtonWidth in sBodyText
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Button Size:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
				
				' This spacer belongs to the button row and appears only when that row is written.
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
				
			Case Else
				' Back closure code 3 is the only code that produces a button row on this path.
				Select Case udtStyle.BClosure
					Case 3
						'Put ButtonWidth in sBodyText
						sBodyText = sBodyText & "<tr>" & vbNewLine
						sBodyText = sBodyText & "<td>" & vbNewLine
						sBodyText = sBodyText & "<div class=""textLabel"">Button Size:</div>" & vbNewLine
						sBodyText = sBodyText & "</td>" & vbNewLine
						sBodyText = sBodyText & "<td>" & vbNewLine
						sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.ButtonWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
						sBodyText = sBodyText & "</td>" & vbNewLine
						sBodyText = sBodyText & "</tr>" & vbNewLine
						
						sBodyText = sBodyText & "<tr>" & vbNewLine
						sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
						sBodyText = sBodyText & "</tr>" & vbNewLine
						
					Case Else
				End Select
		End Select
		
		' A single Zipper Type row is written if any one of these closure tests matches, even if
		' several do.
		If udtStyle.UClosure = 2 _
			Or udtStyle.UClosure = 6 _
			Or udtStyle.BClosure = 1 Then
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Zipper Type:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			' sZipperType is not set in this routine, so it must already hold the text to show. It
			' is inserted as it stands, without scaling.
			sBodyText = sBodyText & "<div class=""textData"">" & sZipperType & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If
		
		' The waist depth rows apply to dresses only; jumpsuits are excluded here even though they
		' share other dress rules above.
		If giGarmentType = gtDress Then
			''''''''''''''''''''''''''''''''''
			'put Cf Waist Depth in sBodyText
			If udtStyle.FWaistStyle > 1 Then
				' The front and back waist depth rows are independent of each other. Each is
				' written when its own waist style code is above 1, so codes 0 and 1 skip it.
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Cf/Waist Depth:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CfWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
			End If
			
			'put Cb Waist Depth in sBodyText
			If udtStyle.BWaistStyle > 1 Then
				sBodyText = sBodyText & "<tr>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textLabel"">Cb/Waist Depth:</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "<td>" & vbNewLine
				sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.CbWaistDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
				sBodyText = sBodyText & "</td>" & vbNewLine
				sBodyText = sBodyText & "</tr>" & vbNewLine
			End If
			'''''''''''''''''''''''''''''''''''
		End If
		
		'Put Pleat Width in sBodyText
		If udtStyle.CbBoxPleat _
			Or udtStyle.CFBoxPleat _
			Or udtStyle.SsBoxPleat Then
			
			' Pleat Width is written once when any of the three box pleat settings is set, not
			' once per pleat.
			sBodyText = sBodyText & "<tr>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textLabel"">Pleat Width:</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "<td>" & vbNewLine
			sBodyText = sBodyText & "<div class=""textData"">" & Math.Round(udtSetting.PleatWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
			sBodyText = sBodyText & "</td>" & vbNewLine
			sBodyText = sBodyText & "</tr>" & vbNewLine
		End If
		
		'Global Neckline Settings
		If udtSetting.FNeckHeight <> 0 Or udtSetting.FNeckWidth <> 0 Or udtSetting.BNeckWidth <> 0 Or udtSetting.BNeckHeight <> 0 Then
			' The neck-shape section runs only when at least one of the four front/back neck
			' height/width settings is nonzero. If all four are zero, it is skipped.
			GetNeckShapeHTML()
		End If
		
		'Global Armhole Settings
		If udtSetting.FChestLevel <> 0 Or udtSetting.FChestWidth <> 0 Or udtSetting.BChestLevel <> 0 Or udtSetting.BChestWidth <> 0 Then
			' The armhole-shape section follows the same rule using the four chest level and width
			' settings, and it runs after the neck-shape section.
			GetArmShapeHTML()
		End If
		
		' Stretch Type is written for every garment and comes after any neck and arm shape output.
		sBodyText = sBodyText & "<tr>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		sBodyText = sBodyText & "<div class=""textLabel"">Stretch Type:</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "<td>" & vbNewLine
		' StretchFactor is text from udtStyleText and is inserted as it stands, with no unit
		' scaling or rounding.
		sBodyText = sBodyText & "<div class=""textData"">" & udtStyleText.StretchFactor & "</div>" & vbNewLine
		sBodyText = sBodyText & "</td>" & vbNewLine
		sBodyText = sBodyText & "</tr>" & vbNewLine
		
		'''''''''''''''''''''''''''''''''''''''''
		'Yoke settings
		If udtStyleText.UStyle = "Yoked" Or udtStyle.UYoke > 0 Then
			' The yoke section runs last, when UStyle is exactly "Yoked" or UYoke is above zero.
			' Either condition alone is enough.
			YokeSettingsHTML()
		End If
		
	End Sub
End Module
