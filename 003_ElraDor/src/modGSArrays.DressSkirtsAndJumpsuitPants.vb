' Appends the lower-garment sewing steps for dresses and jumpsuits to the shared step list
' gsStepList, choosing them by the lower style text in udtStyleText. Each append first increments
' giArrayCounter and then writes that slot, so the counter always indexes the last filled step and
' the next caller continues from it. Styles that match no case add nothing. The jumpsuit routine
' also sets the shared seam-hem flag for some styles.
Partial Module modGSArrays

#Region "Methods"
	Friend Sub FillDressSkirtStepsArray()
		' The four dart and princess flags are tested right after this call, so it must come
		' first.
		modGSSettings.SetLowerDarts(bMakeLowerDarts, bMakeLowerPrincess, bBMakeLowerDarts, bBMakeLowerPrincess)
		' Dart and princess steps are added before the style step. A princess setting followed by
		' a gored style appends the gored-seams step twice.
		If bMakeLowerDarts OrElse bBMakeLowerDarts Then
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = "Sew Waist Darts"
		End If

		If bMakeLowerPrincess OrElse bBMakeLowerPrincess Then
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
		End If

		Select Case udtStyleText.LStyle
			Case "Asymmetrical"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Asymmetrical Skirt"
			Case "Trouser Pleats"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Trouser Pleats"
			Case "Box Pleats"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Box Pleats"
			Case "Chevron"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Chevron Skirt"
			Case "Draped"
				giArrayCounter = giArrayCounter + 1
				' A draped skirt adds three steps in order, with shoulder and side seams coming
				' before the drape itself.
				gsStepList(giArrayCounter) = "Sew Shoulder Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Sideseams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Draped Skirt"
			Case "Eight Panel", "Panel"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Eight Panel Skirt"
			Case "Flounced"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Flounced Skirt"
			Case "Gathered"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Gathers"
			Case "Gored", "Straight Gored", "Flared Gored"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
			Case "Inset Hem"
				' For inset hems, only a back panel adds a step. Side panels and any other value
				' add none.
				Select Case udtStyleText.InsetPleats
					Case "Side Panel"
					Case "Back Panel"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Inset Panel Skirt"
				End Select
			Case "Knife Pleats"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Knife Pleats Skirt"
			Case "Slinky"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Slinky Skirt"
			Case "Tiered"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Tiered Skirt"
			Case "Wrap"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Wrap Skirt"
			Case "Yoked"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Waist Yokes"
		End Select
	End Sub

	Friend Sub FillJumpsuitPantsStepsArray()
		Select Case udtStyleText.LStyle
			Case "Bike Pants"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Bike Pants Padding"
			Case "Chevron"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Chevron Pants"
			Case "Gathered"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Gathers"
			Case "12 Gore", "Princess", "Side Panel"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Gored Skirt Seams"
			Case "Ruched"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Ruching"
			Case "Puzzle"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Puzzle Pants"
			Case "Tiered"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Tiered Pants"
		End Select

		' This is a separate test, so Side Panel both adds the gored step above and sets the flag.
		' Here the flag is only set True, never cleared.
		Select Case udtStyleText.LStyle
			Case "Booty Shorts", "Briefs", "Panel", "Side Panel"
				gbGSIsSeamHem = True
		End Select
	End Sub
#End Region

End Module
