''' <summary>
''' Builds the numbered HTML instructions for sewing a fitting garment, with one Friend Sub per
''' sewing step, each appending its text to the caller's sBodyText. Each step follows the same
''' order: increment the global giStepCounter, set the module-level title, insert a divider, write
''' the title, open a list with SetListCounter, append items, close the list with
''' CreateNumberedList, then place pictures. The list wording and the pictures are chosen from
''' udtStyleText.UStyle and udtGlobal.ProgramFlag, and sometimes from fields of udtStyle. Every
''' image path is udtImagePath.GuideSheets followed by a relative file name. The title and
''' image-name fields below are scratch values that each step overwrites.
''' </summary>
Module modGSFitGarmentSteps
	''' <summary>
	''' Title of the step being written; each step assigns it just before InsertStepTitle, so
	''' between calls it only holds the last step's title.
	''' </summary>
	Private sStepTitle As String = ""
	''' <summary>
	''' Full path of a single picture for the current step; in the seam and shirt-sleeve steps it is
	''' set inside a Select and only used after that Select ends.
	''' </summary>
	Private sImageName As String = ""
	''' <summary>
	''' First path of a picture pair handed to PlaceImagesTwoWithCaption; the strapless dart branch
	''' reassigns it and sImageName2 between two successive pairs.
	''' </summary>
	Private sImageName1 As String = ""
	Private sImageName2 As String = ""
	''' <summary>
	''' Column span passed as text to every SetListCounter call here; being ReadOnly, all steps open
	''' their lists with the same value "3".
	''' </summary>
	Private ReadOnly sColSpan As String = "3"
	''' <summary>
	''' Writes the dart step: five dart rules that are the same for every style, followed by
	''' pictures picked by style and, for tops, by ProgramFlag and the front dart count. The two
	''' Boolean arguments are not read in this body, so the step's content comes only from the
	''' shared style data.
	''' </summary>
	Friend Sub SewFitGarmentDarts(ByVal bMakeDarts As Boolean, ByVal bBMakeDarts As Boolean, ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the darts.
		'               Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		'
		giStepCounter = giStepCounter + 1
		' Set before InsertStepTitle, which receives it as the heading of this step.
		sStepTitle = "Sew Darts"

		' Divider comes first so it precedes the title, the same order used by every step in this
		' module; it is not passed sBodyText.
		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)
		'
		' Set up numbering
		'
		Call SetListCounter(True, sColSpan, sBodyText)
		'
		AppendListItem("Sew all front and back darts at the same time unless otherwise instructed.", sBodyText)
		AppendListItem("Always stitch darts from the wide end to the point.", sBodyText)
		AppendListItem("Backstitch at the point of a dart into the dart fold or tie the thread ends at the point by hand.", sBodyText)
		AppendListItem("Vertical darts are pressed toward the center front or center back of the garment.", sBodyText)
		AppendListItem("Horizontal darts are pressed downward.", sBodyText)
		'
		CreateNumberedList(sBodyText)
		'
		Select Case udtStyleText.UStyle
			Case "Fitting Dress"
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SheathDarts.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")
			Case "Fitting Top"
				' For tops, flag 2 always shows the shirt darts, flags 4 and 5 show the side dart
				' only when FDarts is above zero, and any other flag shows the sheath darts under
				' the same condition. Example: flag 4 with FDarts 0 adds no picture, while flag 1
				' with FDarts 2 adds SheathDarts.png.
				Select Case udtGlobal.ProgramFlag
					Case 2
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\ShirtDarts.png"
						Call PlaceImageWithCaptionAbove(sImageName, "")
					Case 4, 5
						If udtStyle.FDarts > 0 Then
							sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SideDart.png"
							Call PlaceImageWithCaptionAbove(sImageName, "")
						End If
					Case Else
						If udtStyle.FDarts > 0 Then
							sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SheathDarts.png"
							Call PlaceImageWithCaptionAbove(sImageName, "")
						End If
				End Select
			Case "Fitting Shirt"
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\ShirtDarts.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")

			' Strapless dresses get two picture pairs; both path fields are reassigned after the
			' first PlaceImagesTwoWithCaption call, so that call must stay before the
			' reassignment.
			Case "Strapless Fitting Dress"
				sImageName1 = udtImagePath.GuideSheets & "FITGARMENTS\ReinforceStraplessPrincess.png"
				sImageName2 = udtImagePath.GuideSheets & "FITGARMENTS\StraplessDressDarts.png"
				Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

				sImageName1 = udtImagePath.GuideSheets & "FITGARMENTS\ReinforceBStraplessPrincess.png"
				sImageName2 = udtImagePath.GuideSheets & "FITGARMENTS\BStraplessPrincess.png"
				Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

			Case "Fitting Pants"
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantDarts.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")

			Case "Fitting Skirt"
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SkirtDarts.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")
		End Select
	End Sub
	''' <summary>
	''' Writes the shoulder and side seam step. Each style branch opens and closes its own list and
	''' only chooses sImageName; the single picture is placed once after the Select, so the
	''' placement is shared by every branch.
	''' </summary>
	Friend Sub SewFitGarmentSeams(ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the garment seams.
		'               Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		giStepCounter = giStepCounter + 1
		sStepTitle = "Fit Garment Seams"


		' Same divider-then-title order as the other steps.
		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)

		' The list is written inside each branch, so the title is followed by a list only for the
		' styles named below.
		Select Case udtStyleText.UStyle
			Case "Fitting Dress", "Fitting Shirt", "Fitting Top"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the hemline to the armhole matching marking symbols and hiplines.", sBodyText)
				AppendListItem("Press seams.", sBodyText)
				CreateNumberedList(sBodyText)
				' The instruction text is the same for all three styles; the flag only picks the
				' picture: 2 or 3 gives UnfittedTopSeams, 4 or 5 gives FittedTopSeams, and any
				' other value gives SheathSeams.
				Select Case udtGlobal.ProgramFlag
					Case 2, 3
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\UnfittedTopSeams.png"
					Case 4, 5
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\FittedTopSeams.png"
					Case Else
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SheathSeams.png"
				End Select

			' The strapless list leaves out the shoulder seam item used by the other bodice styles
			' and starts at the side seams.
			Case "Strapless Fitting Dress"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the hemline to the armhole matching marking symbols and hiplines.", sBodyText)
				AppendListItem("Stitch along the seamline from the hem to the armhole.", sBodyText)
				AppendListItem("Press seams.", sBodyText)
				CreateNumberedList(sBodyText)
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\StraplessDressSeams.png"

			Case "Fitting Skirt"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the hemline to the waistline matching marking symbols and hiplines.", sBodyText)
				AppendListItem("Press seams.", sBodyText)
				CreateNumberedList(sBodyText)
				' Skirts with flag 4 or 5 show the casing side-seam picture; every other flag
				' shows the plain side-seam picture.
				Select Case udtGlobal.ProgramFlag
					Case 4, 5
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SkirtCasingSs.png"
					Case Else
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SkirtSideseams.png"
				End Select

			Case "Fitting Pants"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the hemline to the waistline matching marking symbols and hiplines.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
				AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
				AppendListItem("Clip the crotch curves and press seams.", sBodyText)
				CreateNumberedList(sBodyText)
				' For flags 4 and 5 the picture depends on WaistFit: 1 gives the plain side-seam
				' picture and any other value gives the casing one. Other flags always give the
				' plain picture. Example: flag 5 with WaistFit 2 gives PantsCasingSs.png.
				Select Case udtGlobal.ProgramFlag
					Case 4, 5
						If udtStyle.WaistFit = 1 Then
							sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantSideseams.png"
						Else
							sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantsCasingSs.png"
						End If
					Case Else
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantSideseams.png"
				End Select
			' The leotard runs its side seams from the leg opening rather than the hemline and
			' adds a crotch seam item.
			Case "Fitting Leotard"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the leg opening to the armhole matching marking symbols and hiplines.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the crotch seam.", sBodyText)
				AppendListItem("Press seams.", sBodyText)
				CreateNumberedList(sBodyText)
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\LeotardSeams.png"
		End Select
		' One placement serves all branches because each branch only assigns sImageName above.
		Call PlaceImageWithCaptionAbove(sImageName, "")
	End Sub
	''' <summary>
	''' Writes the center seam step, mostly zipper placement. Unlike the seam step, each branch
	''' writes its own list and places its own picture, so a style, or a top flag, not matched here
	''' produces only the divider and title.
	''' </summary>
	Friend Sub SewFitGarmentCenterSeams(ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the center seams.
		'               Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		giStepCounter = giStepCounter + 1
		sStepTitle = "Sew Center Seams"

		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)

		' The dress and strapless dress branches have the same wording and differ only in the
		' picture file.
		Select Case udtStyleText.UStyle
			Case "Fitting Dress"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
				AppendListItem("Press the center back seam open.", sBodyText)
				CreateNumberedList(sBodyText)
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SheathCBZipper.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")

			Case "Strapless Fitting Dress"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
				AppendListItem("Press the center back seam open.", sBodyText)
				CreateNumberedList(sBodyText)
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\StraplessCBZipper.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")

			' For shirts and tops, flag 3 puts the zipper in the center front. Flags 2 and 4–5 put
			' it in the center back and differ only in the picture. No other flag has a branch, so
			' for those the step ends after the title.
			Case "Fitting Shirt", "Fitting Top"
				Select Case udtGlobal.ProgramFlag
					Case 3
						Call SetListCounter(True, sColSpan, sBodyText)
						AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
						AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
						AppendListItem("Press the center front seam open.", sBodyText)
						CreateNumberedList(sBodyText)
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\UnfittedTopCFZipper.png"
						Call PlaceImageWithCaptionAbove(sImageName, "")
					Case 2
						Call SetListCounter(True, sColSpan, sBodyText)
						AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
						AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
						AppendListItem("Press the center back seam open.", sBodyText)
						CreateNumberedList(sBodyText)
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\UnfittedTopCBZipper.png"
						Call PlaceImageWithCaptionAbove(sImageName, "")
					Case 4, 5
						Call SetListCounter(True, sColSpan, sBodyText)
						AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
						AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
						AppendListItem("Press the center back seam open.", sBodyText)
						CreateNumberedList(sBodyText)
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\FittedTopCBZipper.png"
						Call PlaceImageWithCaptionAbove(sImageName, "")
				End Select

			Case "Fitting Skirt"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
				' The skirt wording bastes up to the waistline, where the dress wording bastes up
				' to the neckline.
				AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
				AppendListItem("Press the center back seam open.", sBodyText)
				CreateNumberedList(sBodyText)
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SkirtCBZipper.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")

			Case "Fitting Pants"
				' For pants, flag 3 uses a front zipper and flags 4 and 5 depend on LWaist, while
				' every other flag falls to Case Else with a back zipper, so every pants case adds
				' a list and a picture.
				Select Case udtGlobal.ProgramFlag
					Case 3
						Call SetListCounter(True, sColSpan, sBodyText)
						AppendListItem("Mark the location for the zipper on the front back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
						AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
						AppendListItem("Press the front back seam open.", sBodyText)
						CreateNumberedList(sBodyText)
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantsCFZipper.png"
						Call PlaceImageWithCaptionAbove(sImageName, "")
					Case 4, 5
						' LWaist 2 gives the back zipper, the same wording and picture as Case
						' Else. Any other value gives a zipper-free center-front seam with crotch
						' reinforcement. Example: flag 4 with LWaist 1 gives the three-item
						' reinforcement list and PantsCFCasing.png.
						If udtStyle.LWaist = 2 Then
							Call SetListCounter(True, sColSpan, sBodyText)
							AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
							AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
							AppendListItem("Press the center back seam open.", sBodyText)
							CreateNumberedList(sBodyText)
							sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantsCBZipper.png"
							Call PlaceImageWithCaptionAbove(sImageName, "")
						Else
							Call SetListCounter(True, sColSpan, sBodyText)
							AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the waistline.", sBodyText)
							AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
							AppendListItem("Press the center front seam.", sBodyText)
							CreateNumberedList(sBodyText)
							sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantsCFCasing.png"
							Call PlaceImageWithCaptionAbove(sImageName, "")

						End If
					Case Else
						Call SetListCounter(True, sColSpan, sBodyText)
						AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
						AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
						AppendListItem("Press the center back seam open.", sBodyText)
						CreateNumberedList(sBodyText)
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\PantsCBZipper.png"
						Call PlaceImageWithCaptionAbove(sImageName, "")

				End Select

			' The leotard stitches the center back from the inseam rather than the hemline or
			' crotch point.
			Case "Fitting Leotard"
				Call SetListCounter(True, sColSpan, sBodyText)
				AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the center back seam from the inseam to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
				AppendListItem("Press the center back seam open.", sBodyText)
				CreateNumberedList(sBodyText)
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\LeotardCBZipper.png"
				Call PlaceImageWithCaptionAbove(sImageName, "")

		End Select
	End Sub
	''' <summary>
	''' Writes a fixed waistband step: the same four items and one picture whatever the style or
	''' flag. Nothing here checks whether the garment has a waistband, so that decision rests on the
	''' calling code.
	''' </summary>
	Friend Sub SewFitGarmentWaistband(ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the waistband.
		'               Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		giStepCounter = giStepCounter + 1
		sStepTitle = "Sew Waistband"
		'
		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)
		'
		'  Inserts step by step instructions
		'
		Call SetListCounter(True, sColSpan, sBodyText)
		' The band is folded, closed at the short ends and turned before it is attached, so these
		' items must keep this order.
		AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise and stitch the short ends.", sBodyText)
		AppendListItem("Trim the seams, turn the waistband right side out and press.", sBodyText)
		AppendListItem("With RIGHT sides together, stitch or baste the waistband along the waistline seam.", sBodyText)
		AppendListItem("Press the waistband up and the seams down.", sBodyText)
		'
		CreateNumberedList(sBodyText)
		'
		' Image to display in HTML code.
		'
		sImageName = udtImagePath.GuideSheets & "FITGARMENTS\FitGarmentWaistband.png"
		'
		Call PlaceImageWithCaptionAbove(sImageName, "")
		'
	End Sub
	''' <summary>
	''' Writes a fixed elastic-waist step: six casing and elastic items and one picture, independent
	''' of style and flag.
	''' </summary>
	Friend Sub SewFitGarmentElasticWaist(ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the Elastic Waistline.
		'               Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		giStepCounter = giStepCounter + 1
		sStepTitle = "Sew Elastic Waist"
		'
		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)
		'
		'  Set up numbering
		'
		Call SetListCounter(True, sColSpan, sBodyText)
		'
		'  Inserts the list items
		'
		AppendListItem("Turn under seam allowance along top edge of casing and press.", sBodyText)
		AppendListItem("Turn under casing along foldline and press.", sBodyText)
		' The opening left at one side seam is used by the later items to insert the elastic and
		' is closed by the final item.
		AppendListItem("Stitch the casing close to the fold along the waistline seam leaving an opening at one sideseam for inserting the casing.", sBodyText)
		AppendListItem("Insert elastic and distribute the fullness.", sBodyText)
		AppendListItem("Adjust the elastic to fit and sew the ends together securely.", sBodyText)
		AppendListItem("Pull the ends inside the casing and slip stitch the opening.", sBodyText)
		'
		CreateNumberedList(sBodyText)
		'
		' Image to display in HTML code.
		'
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticWaist.png"
		'
		Call PlaceImageWithCaptionAbove(sImageName, "")
		'
	End Sub
	''' <summary>
	''' Writes the set-in sleeve step. Sleeve marking output comes first, then the counter
	''' increment, divider, title, a note, seven numbered items and the pictures produced by
	''' SetInSleevePics.
	''' </summary>
	Friend Sub SewFitGarmentsSetInSleeves(ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the set-in sleeve.
		'              Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		'
		' Output sleeve marking instructions
		'
		SleeveMarkings(sBodyText)
		'
		giStepCounter = giStepCounter + 1
		' The title is built from the sleeve style text plus " Sleeve"; for example a SleeveStyle
		' of "Set-In" gives "Set-In Sleeve".
		sStepTitle = udtStyleText.SleeveStyle & " Sleeve"

		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)
		'
		'  Special NOTE comment
		'
		Call InsertNote("You MAY need to move the shoulder notch on the sleeve forward or backward slightly to get the best distribution of ease.  It is perfectly fine to do so and will not affect the fit of your garment.", sBodyText)
		'
		' Set up numbering
		'
		Call SetListCounter(True, sColSpan, sBodyText)
		'
		'  Add list items
		'
		AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles).  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
		AppendListItem("With RIGHT sides together fold the sleeve in half matching and pinning the underarm seam lines.", sBodyText)
		AppendListItem("Stitch the underarm seam along the seam line. Press the underarm seam flat.", sBodyText)
		AppendListItem("With RIGHT sides together, insert the sleeve into the armhole.  Pin the sleeve matching the front rectangle and back circle markings to the corresponding front and back armhole markings. Match the bodice shoulder seam to the shoulder notch and the side seam to the sleeve underarm seam.  Pull up the machine basting threads and ease the sleeve evenly, pinning as you go.  Check the sleeve cap to be certain no puckers have formed.", sBodyText)
		' Distances inside the wording go through SetUnitTextPositions with two forms, here "1/4"
		' and "0.6", as the ease item above passes "1/8" and "0.3". The text actually shown is
		' decided there, so both forms must be kept in step when a distance changes.
		AppendListItem("Stitch the sleeve into the armhole being careful not to sew in puckers.  Stitch again " & SetUnitTextPositions("1/4", "0.6") & " inside the first row of stitching.", sBodyText)
		AppendListItem("Trim the seam close to the stitching line below the front rectangle and back circle markings.", sBodyText)
		AppendListItem("Press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)
		'
		CreateNumberedList(sBodyText)
		'
		'   Output Illustrations
		'
		SetInSleevePics(sBodyText)
	End Sub
	''' <summary>
	''' Writes one combined step for shirt-style sleeves: shoulder seams, sleeve attachment and side
	''' seams share a single list. It then shows a pair of pictures (shoulder seams beside sleeve
	''' seams), a second divider, and a single side-seam picture.
	''' </summary>
	Friend Sub SewFitGarmentsShirtSleeves(ByRef sBodyText As String)
		'----------------------------------------------------------------------------------------------------
		'   PURPOSE:    Outputs the html code describing the step to sew the garment seams and shirt sleeve.
		'              Calls subroutine to add image
		'----------------------------------------------------------------------------------------------------
		'
		giStepCounter = giStepCounter + 1
		sStepTitle = "Sew Fit Garment Seams and Sleeve"

		InsertImageDivider()
		'
		'  Section Title
		'
		InsertStepTitle(sStepTitle, sBodyText)
		'
		'  Inserts list items.
		'
		Call SetListCounter(True, sColSpan, sBodyText)
		' The first three items are common to all styles and come before the Select, so the sleeve
		' is attached before the side seams are closed.
		AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams.", sBodyText)
		AppendListItem("Open out the shoulder seams, and with RIGHT sides together, stitch the sleeve to the garment front and back armhole matching the marking symbols and shoulder notch.", sBodyText)
		AppendListItem("Press both bodice and sleeve seam allowances toward the sleeve.", sBodyText)

		' Only the side-seam items and the pictures vary. Each branch sets sImageName1 for the
		' shoulder picture and sImageName for the side-seam picture shown last, while sImageName2
		' is fixed below.
		Select Case udtStyleText.UStyle

			Case "Fitting Dress", "Fitting Shirt", "Fitting Top"
				' The flag grouping matches the seam step: 2 or 3 picks the unfitted pictures, 4
				' or 5 the fitted ones, and anything else the sheath ones.
				Select Case udtGlobal.ProgramFlag
					Case 2, 3
						sImageName1 = udtImagePath.GuideSheets & "FITGARMENTS\UnfittedTopShoulderSeams.png"
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\FitGarmentSideUnderarmSeamsUnfitted.png"
					Case 4, 5
						sImageName1 = udtImagePath.GuideSheets & "FITGARMENTS\FittedTopShoulderSeams.png"
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\FitGarmentSideUnderarmSeamsFitted.png"
					Case Else
						sImageName1 = udtImagePath.GuideSheets & "FITGARMENTS\SheathShoulderSeams.png"
						sImageName = udtImagePath.GuideSheets & "FITGARMENTS\SheathSideseams.png"
				End Select
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the hemline to the armhole.", sBodyText)

			' The leotard runs its side seams from the leg opening and adds a crotch seam item
			' before the closing press item.
			Case "Fitting Leotard"
				sImageName1 = udtImagePath.GuideSheets & "FITGARMENTS\LeotardShoulderSeams.png"
				sImageName = udtImagePath.GuideSheets & "FITGARMENTS\LeotardSideUnderarmSeams.png"
				AppendListItem("With RIGHT sides together, stitch the front to the back at sideseams from the leg opening to the armhole.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the crotch seam.", sBodyText)

		End Select

		' Appended after the Select so it is always the last item, whichever branch ran.
		AppendListItem("Press the seams.", sBodyText)

		' The list is closed before any picture is placed, as in every step here.
		CreateNumberedList(sBodyText)
		'
		' Image to display in HTML code.
		'
		sImageName2 = udtImagePath.GuideSheets & "FITGARMENTS\ShirtSleeveSeams.png"

		' The pair puts the shoulder picture chosen above next to the fixed sleeve-seam picture.
		Call PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

		' A second divider inside the same step separates the pair from the side-seam picture;
		' giStepCounter is not incremented again, so both belong to one numbered step.
		InsertImageDivider()

		' The side-seam picture chosen in the Select is shown last.
		Call PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

End Module
