Partial Module modGSArrays

	''' <summary>
	''' Builds the ordered sewing-step list for a toddler or infant skirt in the shared gsStepList,
	''' with giArrayCounter as the index of the last filled slot. Pocket steps come first, then an
	''' optional center-pleat step, then the style's own steps. Waistline and hem steps come last,
	''' added by GetGSWaistlines and GetGSHem.
	''' </summary>
	Friend Sub FillToddlersSkirtStepsArray(ByRef sBodyText As String)
		gbGSWaistSeam = False
		gbGSFCenterSeam = False
		gbGSBCenterSeam = False
		udtStyle.Lining = EnumYesNo.No
		' Starting at -1 means each "increment then store" pair writes its first step at index 0,
		' and the counter ends on the last used index.
		giArrayCounter = -1
		' This gives indices 0 to 100. It must run before FillPocketArrays, because that method
		' appends at giArrayCounter + 1 into this same array.
		ReDim gsStepList(100)
		FillPocketArrays()
		' The pleat step is added once if either the front or back box pleat is set.
		If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = "Sew Center Pleats"
		End If
		' Infant garments take a short fixed path of side seams, waistline and hem, then leave
		' before the style-name check below.
		Select Case giGarmentType
			Case EnumGarmentType.Infants
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Skirt Sideseams"
				GetGSWaistlines()
				GetGSHem()
				Exit Sub
		End Select
		' For other garment types, style steps are added only when the upper style text is exactly
		' "Skirt". Any other value leaves just the pocket and pleat steps.
		Select Case udtStyleText.UStyle
			Case "Skirt"
				Select Case udtStyleText.LStyle
					Case "Straight"
						GetGSToddlerClosures()
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Toddler Skirt Sideseams"
					Case "Gathered"
						GetGSToddlerClosures()
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Gathers"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Toddler Skirt Sideseams"
					Case "Gored"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Toddler Gored Seams"
						GetGSToddlerClosures()
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Toddler Skirt Sideseams"
					' Circle and handkerchief skirts skip GetGSToddlerClosures. The zipper step
					' goes before "Sew Circle Skirt" when ZipperType is 2 and after it otherwise,
					' so exactly one zipper step is added either way.
					Case "Circle", "Handkerchief"
						If udtSetting.ZipperType = 2 Then
							giArrayCounter = giArrayCounter + 1
							gsStepList(giArrayCounter) = "Sew Insert Zipper"
						End If
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Circle Skirt"
						If udtSetting.ZipperType <> 2 Then
							giArrayCounter = giArrayCounter + 1
							gsStepList(giArrayCounter) = "Sew Insert Zipper"
						End If
					Case "Yoked"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Waist Yokes"
						GetGSToddlerClosures()
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Toddler Skirt Sideseams"
					Case "Flounced"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Flounced Skirt"
						GetGSToddlerClosures()
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Toddler Skirt Sideseams"
						GetGSHem()
				End Select
				' This runs for every lower style, including a value that matches none of the
				' cases, so a skirt always ends with its waistline and hem steps.
				GetGSWaistlines()
				GetGSHem()
		End Select
	End Sub

	''' <summary>
	''' Builds the sewing-step list for toddler or infant pants-type garments, with the same reset,
	''' pocket-first order and shared counter as the skirt version.
	''' </summary>
	Friend Sub FillToddlersPantsStepsArray(ByRef sBodyText As String)
		gbGSWaistSeam = False
		gbGSFCenterSeam = False
		gbGSBCenterSeam = False
		udtStyle.Lining = EnumYesNo.No
		giArrayCounter = -1
		ReDim gsStepList(100)

		' The shirt-sleeve flag is refreshed here before any steps are appended.
		gbShirtSleeve = GetGSShirtSleeve()
		FillPocketArrays()
		If udtStyle.CFBoxPleat Or udtStyle.CbBoxPleat Then
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = "Sew Center Pleats"
		End If

		Select Case udtStyleText.UStyle
			Case "Classic Pants", "Culottes", "Pants"
				' Sew pant legs            For now making toddler pants the same
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Pants Center Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Pant Sideseams"
				GetGSWaistlines()
				GetGSHem()
			' A skort gets a literal "Sew Waistband" step in place of GetGSWaistlines, and still
			' gets the hem from GetGSHem.
			Case "Skort"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Pants Center Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Skort Panel"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Pant Sideseams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Waistband"
				GetGSHem()
			Case "Panel Pants"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Gored Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Pants Center Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Pant Sideseams"
				GetGSWaistlines()
				GetGSHem()
			Case "Jeans"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Jeans Yoke"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Pants Center Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Pant Sideseams"
				GetGSWaistlines()
				GetGSHem()
			Case "Briefs"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Toddler Pants Center Seams"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Pant Sideseams"
				GetGSWaistlines()
				' The seam-hem flag is set just before GetGSHem, so it is already in place when
				' that call runs.
				gbGSIsSeamHem = True
				GetGSHem()
			' Bloomers, and tights below, are built only from literal steps, with no
			' GetGSWaistlines or GetGSHem call. Infant bloomers add an elastic waist step; every
			' other garment type uses the two-piece step.
			Case "Bloomers"
				Select Case giGarmentType
					Case EnumGarmentType.Infants
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Infant Bloomers"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Elastic Waist"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Elastic Legs"
					Case Else
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Two Piece Bloomers"
						giArrayCounter = giArrayCounter + 1
						gsStepList(giArrayCounter) = "Sew Elastic Legs"
				End Select
			Case "Tights"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Tights"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Tights Waistband"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Tights Hem"
			Case "Sweat Pants"
				giArrayCounter = giArrayCounter + 1
				gsStepList(giArrayCounter) = "Sew Tights"
				GetGSWaistlines()
				GetGSHem()
		End Select
	End Sub

	''' <summary>
	''' Appends one step per pocket slot whose value is above zero, in the fixed order 1 to 8 and
	''' then the lower pocket. It relies on the caller to have set giArrayCounter and sized
	''' gsStepList. For example, with the counter at -1, only Pocket1 and Pocket5 set, and texts "A"
	''' and "B", it writes "A" at 0 and "B Flap" at 1, leaving the counter at 1.
	''' </summary>
	Friend Sub FillPocketArrays()
		' The flag is cleared first, so it ends True only if at least one pocket slot was added in
		' this call.
		gbGSPocket = False

		If udtStyle.Pocket1 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket1
		End If
		If udtStyle.Pocket2 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket2
		End If
		If udtStyle.Pocket3 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket3
		End If
		If udtStyle.Pocket4 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket4
		End If
		' Slots 5 to 8 store their text with " Flap" added, while slots 1 to 4 store it unchanged.
		If udtStyle.Pocket5 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket5 & " Flap"
		End If
		If udtStyle.Pocket6 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket6 & " Flap"
		End If
		If udtStyle.Pocket7 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket7 & " Flap"
		End If
		If udtStyle.Pocket8 > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.Pocket8 & " Flap"
		End If

		' The lower pocket is always appended last, with " Lower" added to its text.
		If udtStyle.LPocket > 0 Then
			gbGSPocket = True
			giArrayCounter = giArrayCounter + 1
			gsStepList(giArrayCounter) = udtStyleText.LPocket & " Lower"
		End If
	End Sub


End Module
