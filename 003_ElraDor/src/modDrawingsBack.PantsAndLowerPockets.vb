' Chooses back-view pocket symbols for pants and lower garment pockets from the current style, and
' places each one through PlaceBackDrawingSymbolBP. Both subs read the shared udtStyle and
' udtStyleText records. The first pocket slot from 1 to 8 with a positive value supplies the
' pocket type text, which is then mapped to a symbol name. GetLowerPocketBackDrawing repeats that
' mapping without a Cargo case, then places a second symbol from the LPocket field, so one call
' can place up to two symbols.
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.Utils
Imports DevExpress.XtraEditors


Partial Module modDrawingsBack


#Region "Pants Functions"
	''' <summary>
	''' Places at most one symbol: the one for the type text of the first positive slot, and only
	''' when at least one of slots 1 to 4 is positive.
	''' </summary>
	Friend Sub GetPantsPocketBackDrawing()
		Dim strPocket As String
		Dim ptDrawing As Point2d
		Dim strGarmentComponent As String
		strGarmentComponent = ""
		' Slots are tested in order, so the lowest-numbered positive slot wins. For example, with
		' Pocket1 = 0, Pocket2 = 3 and Pocket3 = 2, the text of Pocket2 is used. If no slot is
		' positive, the text stays empty and matches no case below.
		If udtStyle.Pocket1 > 0 Then
			strGarmentComponent = udtStyleText.Pocket1
		ElseIf udtStyle.Pocket2 > 0 Then
			strGarmentComponent = udtStyleText.Pocket2
		ElseIf udtStyle.Pocket3 > 0 Then
			strGarmentComponent = udtStyleText.Pocket3
		ElseIf udtStyle.Pocket4 > 0 Then
			strGarmentComponent = udtStyleText.Pocket4
		ElseIf udtStyle.Pocket5 > 0 Then
			strGarmentComponent = udtStyleText.Pocket5
		ElseIf udtStyle.Pocket6 > 0 Then
			strGarmentComponent = udtStyleText.Pocket6
		ElseIf udtStyle.Pocket7 > 0 Then
			strGarmentComponent = udtStyleText.Pocket7
		ElseIf udtStyle.Pocket8 > 0 Then
			strGarmentComponent = udtStyleText.Pocket8
		End If
		' Only slots 1 to 4 allow drawing. If Pocket5 is the only positive slot, its text is
		' chosen above but nothing is placed.
		If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
			' Text with no matching case places no symbol. Most symbol names add an L prefix to
			' the type text, but Angled maps to LSlant, Gathered to LPouch and Jeans to
			' LJeansPatch.
			Select Case strGarmentComponent
				Case "Accordion"
					strPocket = "LAccordion"
					' ptDrawing is not assigned anywhere in this method, so every call passes it
					' as declared.
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Angled"
					strPocket = "LSlant"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Banded"
					strPocket = "LBanded"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Baseball"
					strPocket = "LBaseball"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Bellows"
					strPocket = "LBellows"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Box"
					strPocket = "LBox"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Cargo"
					strPocket = "LCargo"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Chevron"
					strPocket = "LChevron"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Diamond"
					strPocket = "LDiamond"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Gathered"
					strPocket = "LPouch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Gusset"
					strPocket = "LGusset"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Hoodie"
					strPocket = "LHoodie"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Jeans"
					strPocket = "LJeansPatch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Patch"
					strPocket = "LPatch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Pleated"
					strPocket = "LPleated"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Pointed"
					strPocket = "LPointed"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Round"
					strPocket = "LRound"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Scalloped"
					strPocket = "LScalloped"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Tab"
					strPocket = "LTab"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Tulip"
					strPocket = "LTulip"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Tucked"
					strPocket = "LTucked"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Zip Patch"
					strPocket = "LZipPatch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
			End Select
		End If
	End Sub

	''' <summary>
	''' Uses the same slot selection and mapping as GetPantsPocketBackDrawing, except that Cargo
	''' text places nothing here. Afterwards the LPocket field is checked on its own, so a style
	''' with both a qualifying slot and a lower pocket gets two symbols.
	''' </summary>
	Friend Sub GetLowerPocketBackDrawing()
		Dim strPocket As String
		Dim ptDrawing As Point2d
		Dim strGarmentComponent As String
		strGarmentComponent = ""
		If udtStyle.Pocket1 > 0 Then
			strGarmentComponent = udtStyleText.Pocket1
		ElseIf udtStyle.Pocket2 > 0 Then
			strGarmentComponent = udtStyleText.Pocket2
		ElseIf udtStyle.Pocket3 > 0 Then
			strGarmentComponent = udtStyleText.Pocket3
		ElseIf udtStyle.Pocket4 > 0 Then
			strGarmentComponent = udtStyleText.Pocket4
		ElseIf udtStyle.Pocket5 > 0 Then
			strGarmentComponent = udtStyleText.Pocket5
		ElseIf udtStyle.Pocket6 > 0 Then
			strGarmentComponent = udtStyleText.Pocket6
		ElseIf udtStyle.Pocket7 > 0 Then
			strGarmentComponent = udtStyleText.Pocket7
		ElseIf udtStyle.Pocket8 > 0 Then
			strGarmentComponent = udtStyleText.Pocket8
		End If
		' As in the pants version, a positive slot from 5 to 8 alone chooses the text but does not
		' lead to any drawing.
		If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then
			Select Case strGarmentComponent
				Case "Accordion"
					strPocket = "LAccordion"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Angled"
					strPocket = "LSlant"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Banded"
					strPocket = "LBanded"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Baseball"
					strPocket = "LBaseball"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Bellows"
					strPocket = "LBellows"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Box"
					strPocket = "LBox"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Chevron"
					strPocket = "LChevron"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Diamond"
					strPocket = "LDiamond"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Gathered"
					strPocket = "LPouch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Gusset"
					strPocket = "LGusset"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Hoodie"
					strPocket = "LHoodie"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Jeans"
					strPocket = "LJeansPatch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Patch"
					strPocket = "LPatch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Pleated"
					strPocket = "LPleated"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Pointed"
					strPocket = "LPointed"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Round"
					strPocket = "LRound"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Scalloped"
					strPocket = "LScalloped"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Tab"
					strPocket = "LTab"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Tulip"
					strPocket = "LTulip"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Tucked"
					strPocket = "LTucked"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Zip Patch"
					strPocket = "LZipPatch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
			End Select
		End If
		' This does not depend on the pocket slots above: a positive LPocket adds its own symbol
		' even when no slot symbol was placed. A LPocket text outside the four cases places
		' nothing.
		If udtStyle.LPocket > 0 Then
			Select Case udtStyleText.LPocket
				Case "Zip Pouch"
					strPocket = "LZipPouch"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Welt"
					strPocket = "LWelt"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				Case "Slash"
					strPocket = "SlashPocket"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
				' Inseam and Control text share the InseamPocket symbol. Unlike the other names in
				' this module, the Slash and Inseam symbol names carry no L prefix.
				Case "Inseam", "Control"
					strPocket = "InseamPocket"
					PlaceBackDrawingSymbolBP(strPocket, ptDrawing)
			End Select
		End If
	End Sub
#End Region

End Module
