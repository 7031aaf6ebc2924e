''' <summary>
''' Builds the guide-sheet instructions for waistline treatments: waistbands, facings, casings,
''' drawstrings, elastic, ribbing and yokes. Each Friend Sub adds one construction step to the
''' caller's sBodyText. It increments giStepCounter, inserts an image divider and the step title,
''' opens a list with SetListCounter, appends items, closes the list with CreateNumberedList, and
''' then places one or more illustrations. The illustration paths are built from
''' udtImagePath.GuideSheets. The wording and the pictures are chosen from the shared style records
''' udtStyle and udtStyleText, and sometimes from giGarmentType, gbSmallPatterns and gbPrintImages.
''' The module-level name and title fields are scratch values that each Sub overwrites before use.
''' </summary>
Module modGSWaistlines
	''' <summary>
	''' Path of the single illustration for the current step. Every Sub assigns it before calling
	''' PlaceImageWithCaptionAbove, so no value carries over between calls.
	''' </summary>
	Private sImageName As String = ""
	''' <summary>
	''' First of the two paths handed to PlaceImagesTwoWithCaption. It is always set together with
	''' sImageName2.
	''' </summary>
	Private sImageName1 As String = ""
	''' <summary>
	''' Second path of the pair passed to PlaceImagesTwoWithCaption, drawn beside sImageName1.
	''' </summary>
	Private sImageName2 As String = ""
	''' <summary>
	''' Title of the step being built. Each Sub sets it and passes it to InsertStepTitle.
	''' </summary>
	Private sStepTitle As String = ""
	''' <summary>
	''' Column span passed to every SetListCounter call in this module, so all lists here share the
	''' same span value.
	''' </summary>
	Private ReadOnly sColSpan As String = "3"

#Region "Button Front Closure"


	''' <summary>
	''' Writes the waistband step for a button-front garment. The first three items depend on
	''' udtStyle.LWaist. An elastic variant then finishes early with its own images. Otherwise
	''' gathered or plain stitching text is added and the closing illustration is chosen by waist
	''' code and gathered style.
	''' </summary>
	Friend Sub SewButtonFrontWaistband(ByRef sBodyText As String)
		Dim sStyle As String = ""
		' sStyle is either "Gathered" or stays empty. It chooses the gathering steps and is the
		' image file-name suffix.
		Select Case udtStyleText.LStyle
			' Any of these four LStyle values gives the "Gathered" suffix. For example, "Pegged"
			' later produces the image ButtonFrontWaistbandGathered.png, while any other style
			' produces ButtonFrontWaistband.png.
			Case "Gathered", "Gathered Circle", "Pegged", "Petticoat"
				sStyle = "Gathered"
			Case Else
		End Select

		' The counter is raised before the title is inserted, so anything reading giStepCounter
		' inside InsertStepTitle sees this step's value.
		giStepCounter += 1
		sStepTitle = "Sew Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		' SetListCounter opens the numbered list. Every AppendListItem below belongs to it until
		' CreateNumberedList closes it, so items must stay between these two calls.
		SetListCounter(True, sColSpan, sBodyText)

		' Waist code 11 sews a separate facing piece to the band along the top and both ends.
		' Every other code folds one band lengthwise and closes only the short ends.
		Select Case udtStyle.LWaist
			Case 11
				AppendListItem("Apply interfacing to the WRONG side of one waistband.", sBodyText)
				AppendListItem("Apply interfacing to the WRONG side of the center front facings.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the waistband facing to the waistband and stitch along the top seamline and both short ends.", sBodyText)
			Case Else
				AppendListItem("Apply interfacing to the WRONG side of one half of the waistband.", sBodyText)
				AppendListItem("Apply interfacing to the WRONG side of the center front facings.", sBodyText)
				AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the short ends and stitch the short ends together along the seamline.", sBodyText)
		End Select
		AppendListItem("Trim the seam allowances close to the stitching line and cut the corners diagonally.", sBodyText)
		AppendListItem("Turn the waistband right side out and pull the corners out so they are square.", sBodyText)
		AppendListItem("With RIGHT sides together, pin the waistband to the garment matching the marking symbols for the center front, center back, and sideseams.  The finished edge of the waistband will match the foldline for the front facing.", sBodyText)

		AppendListItem("With RIGHT sides together, fold the left and right front facings back along the foldlines matching the raw edges of the waistline.", sBodyText)
		' The elastic variant (waist code 13 or LStyle "Pull On") writes its own finishing items,
		' closes the list, places its images and leaves. This skips the gathering branch and the
		' closing divider and image further down.
		If udtStyle.LWaist = 13 Or udtStyleText.LStyle = "Pull On" Then
			AppendListItem("Stitch the waistline seam from folded edge to folded edge leaving an opening near each end large enough to thread elastic through.", sBodyText)
			AppendListItem("Stitch around the top of the waistband near the folded edge.  This will help to keep the elastic from rolling inside the waistband.", sBodyText)
			AppendListItem("Insert the elastic through one opening and secure the end by stitching through all thicknesses.", sBodyText)
			AppendListItem("Adjust the elastic to fit and secure the other end by stitching through all thicknesses.", sBodyText)
			AppendListItem("Stitch the two openings closed.", sBodyText)
			AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)
			AppendListItem("Overlock or serge raw edges between the facings.", sBodyText)
			AppendListItem("Turn the facings right side out and press along the front foldlines.", sBodyText)
			AppendListItem("Press the waistband seam allowances down toward the skirt.", sBodyText)
			' The list is closed before any image is placed, so the illustrations follow the text
			' of the step.
			CreateNumberedList(sBodyText)

			sImageName1 = udtImagePath.GuideSheets & "WAISTLINES\MakeButtonWaistband.png"
			sImageName2 = udtImagePath.GuideSheets & "CLOSURES\ButtonFrontCF.png"
			' Only the paired illustration depends on gbPrintImages. The single image placed next
			' is added whether or not the flag is set.
			If gbPrintImages Then PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

			sImageName = udtImagePath.GuideSheets & "WAISTLINES\ButtonFrontDartsElastic.png"
			PlaceImageWithCaptionAbove(sImageName, "")

			' Without this exit the generic stitching, grading and pressing items below would be
			' appended after the list was already closed.
			Exit Sub
		End If

		' The gathered styles get an extra item telling the sewer to pull up the basting threads
		' before stitching, and the stitching text mentions spreading the fullness.
		If sStyle = "Gathered" Then
			AppendListItem("Pull up the machine basting threads to gather the waistline seam to match the waistband, pinning as you go.", sBodyText)
			AppendListItem("Stitch the waistband along the seam line from folded edge to folded edge evenly distributing the fullness.", sBodyText)
		Else
			AppendListItem("Stitch the waistband along the seam line from folded edge to folded edge.", sBodyText)
		End If

		AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)
		AppendListItem("Overlock or serge raw edges between the facings.", sBodyText)
		AppendListItem("Turn the facings right side out and press along the front foldlines.", sBodyText)
		AppendListItem("Press the waistband seam allowances down toward the skirt.", sBodyText)
		' Both branches above end with the same grading, serging and pressing items. This list
		' therefore always closes with these four lines.
		CreateNumberedList(sBodyText)

		' Only waist codes 2 and 11 get a paired illustration here, with code 11 using the
		' contoured-band picture. Other codes go straight to the divider and the final image.
		Select Case udtStyle.LWaist
			Case 2
				sImageName1 = udtImagePath.GuideSheets & "WAISTLINES\MakeButtonWaistband.png"
				sImageName2 = udtImagePath.GuideSheets & "CLOSURES\ButtonFrontCF.png"
				If gbPrintImages Then PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
			Case 11
				sImageName1 = udtImagePath.GuideSheets & "WAISTLINES\MakeButtonContouredWaistband.png"
				sImageName2 = udtImagePath.GuideSheets & "CLOSURES\ButtonFrontCF.png"
				If gbPrintImages Then PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
		End Select

		InsertImageDivider()
		' The suffix comes from sStyle. An empty sStyle gives ButtonFrontWaistband.png and a
		' gathered style gives ButtonFrontWaistbandGathered.png.
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\ButtonFrontWaistband" & sStyle & ".png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes the waist-facing step for a button-front garment as two labelled sub-lists, "Make
	''' Facings" and "Attach Facing". Each sub-list is opened with SetListCounter and closed with
	''' CreateNumberedList before the next one starts.
	''' </summary>
	Friend Sub SewButtonWaistFacing(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Waist Facing"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		' The label is inserted before the list is opened, so it sits above the numbered items
		' rather than inside them.
		InsertStepLabel("Make Facings", sBodyText)
		SetListCounter(True, sColSpan, sBodyText)

		AppendListItem("Apply interfacing to the WRONG side the front and back facings.", sBodyText)
		AppendListItem("Apply interfacing to the right and left center front facing, as shown.", sBodyText)
		AppendListItem("With RIGHT sides together, stitch the front and back facings at the sideseams.", sBodyText)
		AppendListItem("Trim the seam allowances and press.", sBodyText)
		AppendListItem("Finish the raw outside edge of the facing, as desired.", sBodyText)
		AppendListItem("With WRONG sides together, fold over and press the long center front facing edges.", sBodyText)
		CreateNumberedList(sBodyText)

		InsertStepLabel("Attach Facing", sBodyText)
		' The second sub-list is opened with the same arguments as the first, after the first has
		' been closed.
		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("With RIGHT sides together, fold the left and right front center front facings back along the foldlines matching the raw edges of the waistline.", sBodyText)
		AppendListItem("With RIGHT sides together, pin the facing to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
		AppendListItem("Stitch the facing along the facing waist seam line.", sBodyText)
		AppendListItem("Grade the seam allowances having the facing allowance the widest and the garment allowance the narrowest.", sBodyText)
		AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing and both seam allowances.", sBodyText)
		AppendListItem("Press the facing to the inside of the garment and tack in place.", sBodyText)
		AppendListItem("Tuck waistline facing edges inside the right and left center front facing.", sBodyText)
		CreateNumberedList(sBodyText)

		sImageName1 = udtImagePath.GuideSheets & "WAISTLINES\ButtonFrontFacing1.png"
		sImageName2 = udtImagePath.GuideSheets & "CLOSURES\ButtonFrontCF.png"
		' The divider is emitted even when gbPrintImages suppresses the paired images, so the
		' final facing image is always preceded by one.
		If gbPrintImages Then PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
		InsertImageDivider()

		sImageName = udtImagePath.GuideSheets & "WAISTLINES\ButtonFrontFacing2.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub
#End Region

#Region "Drawstring"
	''' <summary>
	''' Writes a fixed drawstring step sewn into a waistline facing. There is no style branching,
	''' and the list is followed by a single illustration.
	''' </summary>
	Friend Sub SewDrawstringWaist(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Drawstring Waistline"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' The circle marking both places the opening here and positions the casing stitching line
		' a few items later.
		AppendListItem("Mark the opening for the drawstring at the circle marking.  Buttonholes or grommets can be used.", sBodyText)
		AppendListItem("Apply a rectangle of interfacing before inserting the grommet or buttonhole.", sBodyText)
		AppendListItem("Turn the upper edges of the waistline facing to the inside along the seamline and press.", sBodyText)
		AppendListItem("Turn the facing to the inside along the top foldline matching the upper seamline with the waistline.", sBodyText)
		AppendListItem("Stitch along the waistline seam to secure the facing.", sBodyText)
		AppendListItem("Stitch along the marked stitching line just above the circle marking to create the drawstring casing.", sBodyText)
		AppendListItem("Insert the drawstring.", sBodyText)
		CreateNumberedList(sBodyText)

		sImageName = udtImagePath.GuideSheets & "WAISTLINES\DrawstringWaist.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes a fixed drawstring step that uses a separate waistband. The band is joined into a
	''' loop, attached, turned and stitched to form the casing.
	''' </summary>
	Friend Sub SewDrawstringWaistband(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("With RIGHT sides together, stitch the two short ends of the waistband together.", sBodyText)
		AppendListItem("Trim the seam allowance and press the seam open.", sBodyText)
		AppendListItem("Press one long side under along the seam line.", sBodyText)
		AppendListItem("With RIGHT sides together, pin the raw edge of the waistband to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
		AppendListItem("Stitch the waistband along the seam line.", sBodyText)
		AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)
		' The openings are made after the band is attached but before it is folded inside. The
		' folded band then encloses the drawstring casing stitched two items later.
		AppendListItem("Make the openings for drawstring at circle markings.  Buttonholes or grommets can be used.", sBodyText)
		AppendListItem("Turn the waistband to the inside along the top foldline matching the upper seamline with the waistline.", sBodyText)
		AppendListItem("Stitch along the waistline seam to secure the waistband.", sBodyText)
		AppendListItem("Stitch along the marked stitching line just above the circle markings to create the drawstring casing.", sBodyText)
		AppendListItem("Insert the drawstring.", sBodyText)
		CreateNumberedList(sBodyText)

		sImageName = udtImagePath.GuideSheets & "WAISTLINES\DrawstringWaistband.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub
#End Region

#Region "Elastic Waist"

	''' <param name="sBodyText">String containing step instructions as inserted</param>
	Friend Sub SewElasticWaist(ByRef sBodyText As String)
		giStepCounter += 1
		' "Work Out" gets its own step title. Every other LStyle uses the generic elastic-waist
		' title.
		Select Case udtStyleText.LStyle
			Case "Work Out"
				sStepTitle = "Sew Work Out Waist"
			Case Else
				sStepTitle = "Sew Elastic Waist"
		End Select
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		' For small patterns, the doll notes are inserted after the title and before the list
		' opens, so they stay outside the numbered items.
		If gbSmallPatterns Then DollsConstructionNotes("Elastic Waist", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' Each of the three branches both appends items and assigns sImageName, so the image
		' placed after the list always comes from this call. For example, "Running Shorts" uses
		' ElasticWaistbandNoClosure.png and any unlisted style uses ElasticWaist.png.
		Select Case udtStyleText.LStyle
			Case "Pull On", "Tulip Pants", "Drawers", "Running Shorts"
				AppendListItem("With RIGHT sides together, fold the waistband in half and stitch the short ends.", sBodyText)
				AppendListItem("Trim the seam allowance and press the seam open.", sBodyText)
				AppendListItem("Turn under seam allowance along one long edge of waistband and press.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the waistband to the pant waistline matching centers and marking symbols and stitch.", sBodyText)
				AppendListItem("Trim the seam allowances and press up toward the waistband.", sBodyText)
				AppendListItem("Turn under waistband along foldline and press.", sBodyText)
				AppendListItem("Stitch the waistband close to the fold along the waistline seam leaving an opening at one sideseam for inserting the casing.", sBodyText)
				AppendListItem("Insert elastic and distribute the fullness.", sBodyText)
				AppendListItem("Adjust the elastic to fit and sew the ends together securely.", sBodyText)
				AppendListItem("Pull the ends inside the waistband and slip stitch the opening.", sBodyText)
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticWaistbandNoClosure.png"
			' "Work Out" puts elastic only in the back casing, held at the side seams, and
			' finishes with hook and loop tape.
			Case "Work Out"
				AppendListItem("Turn under seam allowance along top edge of casing and press.", sBodyText)
				AppendListItem("Turn under casing along foldline and press.", sBodyText)
				AppendListItem("Stitch the casing close to the fold around the waistline seam leaving an opening in the back waistband for the elastic.", sBodyText)
				AppendListItem("Insert elastic into back waistband through each sideseam.", sBodyText)
				AppendListItem("Stitch along both sideseams to secure.", sBodyText)
				AppendListItem("Apply hook and loop tape, as shown.", sBodyText)
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\WorkoutWaist.png"
			' The default branch uses a fold-down casing without a separate band, so it skips the
			' band-joining and attaching items of the first branch.
			Case Else
				AppendListItem("Turn under seam allowance along top edge of casing and press.", sBodyText)
				AppendListItem("Turn under casing along foldline and press.", sBodyText)
				AppendListItem("Stitch the casing close to the fold along the waistline seam leaving an opening at one sideseam for inserting the casing.", sBodyText)
				AppendListItem("Insert elastic and distribute the fullness.", sBodyText)
				AppendListItem("Adjust the elastic to fit and sew the ends together securely.", sBodyText)
				AppendListItem("Pull the ends inside the casing and slip stitch the opening.", sBodyText)
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticWaist.png"
		End Select
		CreateNumberedList(sBodyText)
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes a waistband step in which elastic goes through only half the band. Waist code 10 puts
	''' the elastic in the back and code 12 puts it in the front.
	''' </summary>
	Friend Sub SewElasticFrontOrBack(ByRef sBodyText As String)
		giStepCounter += 1
		' The title is "Sew " followed by the waistline text of the style record. An empty
		' LWaistline leaves the title as "Sew ".
		sStepTitle = "Sew " & udtStyleText.LWaistline
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' Only codes 10 and 12 append items. For any other code, SetListCounter and
		' CreateNumberedList still run with nothing between them.
		Select Case udtStyle.LWaist
			Case 10
				AppendListItem("Apply interfacing to one half of the WRONG side of the front waistbands.", sBodyText)
				AppendListItem("Stitch the front and back waistbands together at the sideseams.", sBodyText)
				AppendListItem("With WRONG sides together, press one long raw under along the seam line.", sBodyText)
				' Closure code 3 adds a step to fold the front facing in before the band is
				' attached. Other closure codes add nothing here.
				Select Case udtStyle.LClosure
					Case 3 ' Button Front
						AppendListItem("With WRONG sides together, fold the front facing to the inside of the garment along the foldline and press.", sBodyText)
				End Select

				AppendListItem("With RIGHT sides together, stitch the waistband to the waistline along the waistline seam matching centers and marking symbols.", sBodyText)
				AppendListItem("Trim the seam allowances and press up toward the waistband.", sBodyText)
				AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the fold along the loose edge to the stitched seam line and sew each short end along the seam line.", sBodyText)
				AppendListItem("Trim the two ends close to the stitching line and cut the corners diagonally.", sBodyText)
				AppendListItem("Turn the waistband right side out and pull the corners out so they are square.", sBodyText)
				AppendListItem("Pin the folded edge of the BACK waistband to the waistline seam and stitch in place.", sBodyText)
				AppendListItem("Insert elastic through the BACK waistband from one sideseam to the other and secure at one sideseam by stitching through all thickness in the ditch of the sideseam.", sBodyText)
				AppendListItem("Adjust the elastic to the desired fit and stitch in the ditch of the other sideseam through all thicknesses.", sBodyText)
				AppendListItem("Trim the elastic ends close to the seams.", sBodyText)
				AppendListItem("Pin and stitch the folded edge of the front waistbands to the seam line.", sBodyText)
			Case 12
				AppendListItem("Apply interfacing to one half of the WRONG side of the back waistbands.", sBodyText)
				AppendListItem("With WRONG sides together, press one long raw under along the seam line.", sBodyText)
				AppendListItem("With RIGHT sides together, stitch the waistband to the waistline along the waistline seam matching centers and marking symbols.", sBodyText)
				AppendListItem("Trim the seam allowances and press up toward the waistband.", sBodyText)
				AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the fold along the loose edge to the stitched seam line and sew each short end along the seam line.", sBodyText)
				AppendListItem("Trim the two ends close to the stitching line and cut the corners diagonally.", sBodyText)
				AppendListItem("Turn the waistband right side out and pull the corners out so they are square.", sBodyText)
				AppendListItem("Pin the folded edge of the FRONT waistband to the waistline seam and stitch in place.", sBodyText)
				AppendListItem("Insert elastic through the FRONT waistband from one sideseam to the other and secure at one sideseam by stitching through all thickness in the ditch of the sideseam.", sBodyText)
				AppendListItem("Adjust the elastic to the desired fit and stitch in the ditch of the other sideseam through all thicknesses.", sBodyText)
				AppendListItem("Trim the elastic ends close to the seams.", sBodyText)
				AppendListItem("Pin and stitch the folded edge of the back waistbands to the seam line.", sBodyText)
		End Select
		CreateNumberedList(sBodyText)
		' The picture depends only on the closure code, not on the waist code. A code-12 waist
		' with closure 3 therefore still gets ButtonFrontElasticBackWaistband.png.
		Select Case udtStyle.LClosure
			Case 3 ' Button Front
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ButtonFrontElasticBackWaistband.png"
			Case Else
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticBackWaistband.png"
		End Select

		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes a fixed step for a facing whose top edge carries serged-on elastic, finished around a
	''' zipper, with one illustration.
	''' </summary>
	Friend Sub SewFacedElasticWaist(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Faced/Elastic Waistline"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' SetUnitTextPositions receives the two alternative figures and its returned text is
		' spliced into the sentence, so the length wording follows whatever that helper returns.
		AppendListItem("Cut elastic about " & SetUnitTextPositions("1", "2.5") & " shorter than the upper edge of the waistline facing.", sBodyText)
		AppendListItem("Stretch and pin the elastic to the WRONG side of the upper edge of the waistline facing.", sBodyText)
		AppendListItem("Overlock or serge the elastic to the raw edge.", sBodyText)
		AppendListItem("Stitch the short ends of the elastic to the facing to secure.", sBodyText)
		AppendListItem("Turn the facing/elastic to the inside along the foldline and tack in place at the seams.", sBodyText)
		AppendListItem("Turn the short ends under around the zipper and stitch.", sBodyText)
		CreateNumberedList(sBodyText)
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\FacedElasticWaist.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub
	''' <summary>
	''' Writes a leggings-style waist step: elastic is joined into a loop, serged to the raw edge,
	''' turned in and stitched while stretched.
	''' </summary>
	Friend Sub SewLeggingsWaist(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Waistline"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		' Uses the same "Elastic Waist" key as SewElasticWaist, so both steps get the same
		' small-pattern notes.
		If gbSmallPatterns Then DollsConstructionNotes("Elastic Waist", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("Cut elastic about " & SetUnitTextPositions("1", "2.5") & " shorter than the upper edge of the waistline.", sBodyText)
		AppendListItem("Stitch the short ends of the elastic together to form a tube.", sBodyText)
		AppendListItem("Stretch and pin the elastic to the WRONG side of the upper edge of the waistline.", sBodyText)
		AppendListItem("Overlock or serge the elastic to the raw edge.", sBodyText)
		AppendListItem("Turn the elastic to the inside along the seamline and pin.", sBodyText)
		AppendListItem("Stitch through the elastic stretching it while sewing to secure.", sBodyText)
		CreateNumberedList(sBodyText)
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\TightsWaistband.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes a ribbing waist step: a loop of ribbing is folded into a tube and stretched onto the
	''' waistline. The small-pattern notes use the "Ribbing Waist" key.
	''' </summary>
	Friend Sub SewRibbingWaist(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Ribbing"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		If gbSmallPatterns Then DollsConstructionNotes("Ribbing Waist", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("With RIGHT sides together, fold the ribbing in half matching the short ends and stitch the short ends.", sBodyText)
		AppendListItem("Trim the seam allowance and press.", sBodyText)
		AppendListItem("With WRONG sides together, fold the ribbing in half lengthwise matching the raw edges to create a tube.", sBodyText)
		AppendListItem("With RIGHT sides together, stretch and pin the ribbing to the waistline matching the raw edges stretching to fit the waistline seam.", sBodyText)
		AppendListItem("Stitch the ribbing to the waistline along the seamline.", sBodyText)
		AppendListItem("Serge or overcase the seam allowances.", sBodyText)
		AppendListItem("Press the ribbing up and the seams down toward the garment.", sBodyText)
		CreateNumberedList(sBodyText)
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\RibbingWaist.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

#End Region

#Region "Waistline Casing"
	''' <summary>
	''' Writes a casing step for a shirt waistline using bias binding. Its illustration is taken
	''' from the SHIRTS folder rather than WAISTLINES.
	''' </summary>
	Friend Sub SewShirtCasing(ByRef sBodyText As String)
		' The title is set before the counter is raised here. Neither value is used until
		' InsertStepTitle, so the order has no effect.
		sStepTitle = "Sew Waistline Casing"
		giStepCounter += 1
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' Two SetUnitTextPositions calls give the lower and upper ends of the stopping distance
		' from the center front.
		AppendListItem("Stitch bias binding along the waistline casing markings stopping  " & SetUnitTextPositions("1", "2.5") & " to " & SetUnitTextPositions("2", "5") & " short of the center front on each side of the garment.", sBodyText)
		AppendListItem("The casing can be applied to the inside or outside of the garment, as desired.", sBodyText)

		AppendListItem("Insert elastic or drawstring as desired.", sBodyText)
		CreateNumberedList(sBodyText)

		sImageName = udtImagePath.GuideSheets & "SHIRTS\WaistCasing.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

#End Region

#Region "Waistband"
	''' <summary>
	''' Writes the main waistband step. It can hand off to the darts-and-elastic version, adjusts
	''' the closure text for petticoats, and then builds a list that varies by closure code, waist
	''' code and gathered style. Two illustrations follow, the second chosen from the closure text.
	''' </summary>
	Friend Sub SewWaistband(ByRef sBodyText As String)
		Dim sStyle As String = ""
		' Waist code 13 is handed to SewWaistbandDartsElastic, which raises the counter itself.
		' Leaving before this Sub's own increment keeps the step counted once, and it also skips
		' the petticoat override below.
		If udtStyle.LWaist = 13 Then
			SewWaistbandDartsElastic(sBodyText)
			Exit Sub
		End If
		' These two lines overwrite the shared udtStyleText.LClosure. Any later reader of that
		' field sees "Side Zipper", and here it sends the second illustration to the
		' zipper-waistband case.
		If udtStyleText.UStyle = "Petticoat Bustle" Then udtStyleText.LClosure = "Side Zipper"
		If udtStyleText.UStyle = "Petticoat" Then udtStyleText.LClosure = "Side Zipper"
		' As in SewButtonFrontWaistband, these four LStyle values give the "Gathered" image
		' suffix. Any other style leaves sStyle empty.
		Select Case udtStyleText.LStyle
			Case "Gathered", "Gathered Circle", "Pegged", "Petticoat"
				sStyle = "Gathered"
			Case Else
		End Select

		giStepCounter += 1
		sStepTitle = "Sew Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		If gbSmallPatterns Then DollsConstructionNotes("Waistband", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("Apply interfacing to the WRONG side of one half of the waistband.", sBodyText)
		' Exactly one of two blocks runs. Closure code 0 joins the band ends into a loop before
		' attaching it. Any non-zero code instead finishes the ends after attaching, in the test
		' further down.
		If udtStyle.LClosure = 0 Then
			AppendListItem("With RIGHT sides together, stitch the two short ends of the waistband together.", sBodyText)
			AppendListItem("Trim the seam allowance and press the seam open.", sBodyText)
		End If
		AppendListItem("Press one long side under along the seam line.", sBodyText)

		' Waist code 11 adds a separate facing sewn to the band's top seamline before the band is
		' attached.
		If udtStyle.LWaist = 11 Then
			AppendListItem("With RIGHT sides together, pin the waistband facing to the waistband and stitch along the top seamline.", sBodyText)
			AppendListItem("Trim the seam allowances and press the seam open.", sBodyText)
		End If

		AppendListItem("With RIGHT sides together, pin the raw edge of the waistband to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
		' This text test checks LStyle for "Gathered", "Gathered Circle" and "Pegged" but checks
		' UStyle for "Petticoat". sStyle above checks LStyle for all four, so the gather wording
		' and the gathered image are decided separately.
		If udtStyleText.LStyle = "Gathered" Or udtStyleText.LStyle = "Gathered Circle" Or udtStyleText.LStyle = "Pegged" Or udtStyleText.UStyle = "Petticoat" Then
			AppendListItem("Pull up the machine basting threads to gather the waistline seam to match the waistband, pinning as you go.", sBodyText)
			AppendListItem("Stitch the waistband along the seam line evenly distributing the fullness.", sBodyText)
		Else
			AppendListItem("Stitch the waistband along the seam line.", sBodyText)
		End If

		AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)
		' For a non-zero closure code, the band ends stay open as finished ends. They are stitched
		' across at the fold, trimmed and turned.
		If udtStyle.LClosure <> 0 Then
			AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the fold along the loose edge to the stitched seam line and sew each short end along the seam line.", sBodyText)
			AppendListItem("Trim the two ends close to the stitching line and cut the corners diagonally.", sBodyText)
			AppendListItem("Turn the waistband right side out and pull the corners out so they are square.", sBodyText)
		End If
		AppendListItem("Stitch the folded edge of the waistband along the seam line.", sBodyText)
		CreateNumberedList(sBodyText)

		' The first illustration shows how the band itself is made. Code 11 gets the contoured
		' version and every other code gets MakeWaistband.png.
		Select Case udtStyle.LWaist
			Case 11
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\MakeContouredWaistband.png"
				PlaceImageWithCaptionAbove(sImageName, "")
			Case Else
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\MakeWaistband.png"
				PlaceImageWithCaptionAbove(sImageName, "")
		End Select

		InsertImageDivider()
		' The closure text picks the attached-band picture, with the gathered suffix where it
		' applies. For example, "Back Zipper" with LStyle "Gathered Circle" gives
		' ZipperWaistbandGathered.png. "No Closure" never takes the suffix, and a closure text in
		' none of these cases leaves only the divider.
		Select Case udtStyleText.LClosure
			Case "Front Zipper", "Back Zipper", "Side Zipper", "Side Gusset", "Center Back", "Center Front", "Side Seam"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ZipperWaistband" & sStyle & ".png"
				PlaceImageWithCaptionAbove(sImageName, "")
			Case "Wrap Front"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\WrapWaistband" & sStyle & ".png"
				PlaceImageWithCaptionAbove(sImageName, "")
			Case "Zipper Fly", "Button Fly", "Fly Front"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\FlyWaistband" & sStyle & ".png"
				PlaceImageWithCaptionAbove(sImageName, "")
			Case "No Closure"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\WaistbandNoClosure.png"
				PlaceImageWithCaptionAbove(sImageName, "")
		End Select
	End Sub

	''' <summary>
	''' Writes the waistband step for waist code 13: a band sewn to the garment with openings at
	''' each end, through which elastic is threaded and fixed at both ends.
	''' </summary>
	Friend Sub SewWaistbandDartsElastic(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("Apply interfacing to the WRONG side of one half of the waistband.", sBodyText)
		' Same loop-versus-finished-ends choice as SewWaistband: code 0 joins the ends first and a
		' non-zero code finishes them after attaching.
		If udtStyle.LClosure = 0 Then
			AppendListItem("With RIGHT sides together, stitch the two short ends of the waistband together.", sBodyText)
			AppendListItem("Trim the seam allowance and press the seam open.", sBodyText)
		End If
		AppendListItem("Press one long side under along the seam line.", sBodyText)
		AppendListItem("With RIGHT sides together, pin the raw edge of the waistband to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
		' Only "Gathered" and "Pegged" get the gather wording here. "Gathered Circle" and
		' petticoat styles fall to plain stitching.
		If udtStyleText.LStyle = "Gathered" Or udtStyleText.LStyle = "Pegged" Then
			AppendListItem("Pull up the machine basting threads to gather the waistline seam to match the waistband, pinning as you go.", sBodyText)
			AppendListItem("Stitch the waistband along the seam line evenly distributing the fullness.", sBodyText)
		Else
			AppendListItem("Stitch the waistband along the seam line.", sBodyText)
		End If
		AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)
		If udtStyle.LClosure <> 0 Then
			AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the fold along the loose edge to the stitched seam line and sew each short end along the seam line.", sBodyText)
			AppendListItem("Trim the two ends close to the stitching line and cut the corners diagonally.", sBodyText)
			AppendListItem("Turn the waistband right side out and pull the corners out so they are square.", sBodyText)
		End If
		' The openings left here are where the elastic goes in two items later. They are closed by
		' the last item.
		AppendListItem("Pin the folded edge of the waistband along the seam line and stitch leaving an opening near each end large enough to thread elastic through.", sBodyText)
		AppendListItem("Stitch around the top of the waistband near the folded edge.  This will help to keep the elastic from rolling inside the waistband.", sBodyText)
		AppendListItem("Insert the elastic through one opening and secure the end by stitching through all thicknesses.", sBodyText)

		AppendListItem("Adjust the elastic to fit and secure the other end by stitching through all thicknesses.", sBodyText)
		AppendListItem("Stitch the two openings closed.", sBodyText)
		CreateNumberedList(sBodyText)

		' The first picture is always the plain band construction. There is no contoured variant
		' in this Sub.
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\MakeWaistband.png"
		PlaceImageWithCaptionAbove(sImageName, "")

		InsertImageDivider()
		' Zipper closures and fly closures each add two pictures separated by a divider, and "No
		' Closure" adds one. Any other closure text leaves only the divider.
		Select Case udtStyleText.LClosure
			Case "Front Zipper", "Back Zipper", "Side Zipper"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\zipperdartselastic.png"
				PlaceImageWithCaptionAbove(sImageName, "")

				InsertImageDivider()
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\zipperdartselastic2.png"
				PlaceImageWithCaptionAbove(sImageName, "")

			Case "Zipper Fly", "Button Fly"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\flydartselastic.png"
				PlaceImageWithCaptionAbove(sImageName, "")

				InsertImageDivider()
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\flydartselastic2.png"
				PlaceImageWithCaptionAbove(sImageName, "")
			Case "No Closure"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticWaistbandNoClosure.png"
				PlaceImageWithCaptionAbove(sImageName, "")
		End Select
	End Sub

	''' <summary>
	''' Writes an elastic waistband step with no interfacing item. The band is attached, stitched
	''' with end openings, and the elastic is inserted and fixed. One fixed illustration follows.
	''' </summary>
	Friend Sub SewElasticWaistband(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Elastic Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' The closure code decides between joining the band into a loop first (code 0) and
		' finishing the ends after attaching (non-zero), as in SewWaistband.
		If udtStyle.LClosure = 0 Then
			AppendListItem("With RIGHT sides together, stitch the two short ends of the waistband together.", sBodyText)
			AppendListItem("Trim the seam allowance and press the seam open.", sBodyText)
		End If
		AppendListItem("Press one long side under along the seam line.", sBodyText)
		AppendListItem("With RIGHT sides together, pin the raw edge of the waistband to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
		AppendListItem("Stitch the waistband along the seam line.", sBodyText)
		AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)

		If udtStyle.LClosure <> 0 Then
			AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the fold along the loose edge to the stitched seam line and sew each short end along the seam line.", sBodyText)
			AppendListItem("Trim the two ends close to the stitching line and cut the corners diagonally.", sBodyText)
			AppendListItem("Turn the waistband right side out and pull the corners out so they are square.", sBodyText)
		End If
		AppendListItem("Pin the folded edge of the waistband along the seam line and stitch leaving an opening near each end large enough to thread elastic through.", sBodyText)
		AppendListItem("Stitch around the top of the waistband near the folded edge.  This will help to keep the elastic from rolling inside the waistband.", sBodyText)

		AppendListItem("Insert the elastic through one opening and secure the end by stitching through all thicknesses.", sBodyText)
		AppendListItem("Adjust the elastic to fit and secure the other end by stitching through all thicknesses.", sBodyText)
		AppendListItem("Stitch the two openings closed.", sBodyText)
		CreateNumberedList(sBodyText)

		sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticWaistbandNoClosure.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes a knit elastic waistband step: a folded tube is stitched to the waistline with one
	''' gap, elastic is inserted and joined, and the gap is then closed.
	''' </summary>
	Friend Sub SewKnitElasticWaistband(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Elastic Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("Stitch the short ends of the waistband together to form a tube.", sBodyText)
		AppendListItem("With WRONG sides together, fold the waistband in half lengthwise and press.", sBodyText)
		AppendListItem("With RIGHT sides together, pin both edges of the waistband around the waistline seam and stitch leaving an opening for inserting elastic.", sBodyText)
		AppendListItem("Insert elastic through the opening, adjust to fit, and secure the two ends together.", sBodyText)
		AppendListItem("Finish sewing the waistband to the waistline.", sBodyText)
		AppendListItem("Finish the seam as desired.", sBodyText)
		CreateNumberedList(sBodyText)

		sImageName = udtImagePath.GuideSheets & "WAISTLINES\KnitElasticWaistband.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

#End Region

#Region "Waistline Facing"
	''' <summary>
	''' Writes a waistline facing step for either a plain facing (waist code 7) or a waist yoke
	''' facing (any other code). The same illustration is used for both.
	''' </summary>
	Friend Sub SewWaistFacing(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Waistline Facing"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)
		' The note is inserted before the list opens, so it appears above the numbered items for
		' both variants.
		InsertNote("The waistline facing is shown in the illustrations below.  Steps to complete the waist yoke are identical except where noted.", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' Code 7 interfaces and finishes the outer edge of a facing. Other codes press under the
		' yoke's bottom edge and tack along the yoke seam, with interfacing optional.
		Select Case udtStyle.LWaist
			Case 7
				AppendListItem("Apply interfacing to the WRONG side the front and back facings.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the front and back facings at the sideseams and stitch.", sBodyText)
				AppendListItem("Trim the seam allowances and press.", sBodyText)
				AppendListItem("Finish the raw outside edge of the facing, as desired.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the facing to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
				AppendListItem("Stitch the facing along the facing waist seam line.", sBodyText)
				AppendListItem("Grade the seam allowances having the facing allowance the widest and the garment allowance the narrowest.", sBodyText)
				AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing and both seam allowances.", sBodyText)
				AppendListItem("Fold short ends under and tack in place.", sBodyText)
				AppendListItem("Press the facing to the inside of the garment and tack in place.", sBodyText)
			Case Else
				AppendListItem("Apply interfacing to the WRONG side the front and back yoke facings, if desired.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the front and back yokes at the sideseams and stitch.", sBodyText)
				AppendListItem("Trim the seam allowances and press.", sBodyText)
				AppendListItem("Press under the bottom edge of the yoke front and back along the seam line.", sBodyText)
				AppendListItem("With RIGHT sides together, pin the yoke facing to the garment waistline matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
				AppendListItem("Stitch the yoke facing along the facing waist seam line.", sBodyText)
				AppendListItem("Grade the seam allowances having the yoke facing allowance the widest and the garment allowance the narrowest.", sBodyText)
				AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing and both seam allowances.", sBodyText)
				AppendListItem("Fold short ends under and tack in place.", sBodyText)
				AppendListItem("Press the yoke facing to the inside of the garment and tack in place along the seam line where the yoke joins the garment.", sBodyText)

		End Select
		CreateNumberedList(sBodyText)
		' The picture does not depend on the waist code. Both variants show ZipperWaistFacing.png.
		sImageName = udtImagePath.GuideSheets & "WAISTLINES\ZipperWaistFacing.png"
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes a waistband-with-elastic step. Unlike SewWaistbandDartsElastic, it has no interfacing
	''' item, no gather wording and no finished-end block for non-zero closure codes.
	''' </summary>
	Friend Sub SewWaistbandForElastic(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Waistband"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		If gbSmallPatterns Then DollsConstructionNotes("Waistband", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' Only closure code 0 joins the band ends. For any other code, the list goes straight to
		' pressing and attaching.
		If udtStyle.LClosure = 0 Then
			AppendListItem("With RIGHT sides together, stitch the two short ends of the waistband together.", sBodyText)
			AppendListItem("Trim the seam allowance and press the seam open.", sBodyText)
		End If
		AppendListItem("Press one long side under along the seam line.", sBodyText)
		AppendListItem("With RIGHT sides together, pin the raw edge of the waistband to the garment matching the marking symbols for the center front, center back, and sideseams.", sBodyText)
		AppendListItem("Stitch the waistband along the seam line.", sBodyText)
		AppendListItem("Grade the seam allowances having the waistband allowance the widest and the garment allowance the narrowest.", sBodyText)
		AppendListItem("Pin the folded edge of the waistband along the seam line and stitch leaving an opening near each end large enough to thread elastic through.", sBodyText)
		AppendListItem("Stitch around the top of the waistband near the folded edge.  This will help to keep the elastic from rolling inside the waistband.", sBodyText)
		AppendListItem("Insert the elastic through one opening and secure the end by stitching through all thicknesses.", sBodyText)

		AppendListItem("Adjust the elastic to fit and secure the other end by stitching through all thicknesses.", sBodyText)
		AppendListItem("Stitch the two openings closed.", sBodyText)
		CreateNumberedList(sBodyText)

		' Only zipper closures (two pictures with a divider between them) and "No Closure" (one
		' picture) get illustrations here. Other closure texts get none.
		Select Case udtStyleText.LClosure
			Case "Front Zipper", "Back Zipper", "Side Zipper"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\zipperdartselastic.png"
				PlaceImageWithCaptionAbove(sImageName, "")

				InsertImageDivider()
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\zipperdartselastic2.png"
				PlaceImageWithCaptionAbove(sImageName, "")
			Case "No Closure"
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\ElasticWaistbandNoClosure.png"
				PlaceImageWithCaptionAbove(sImageName, "")
		End Select
	End Sub
#End Region

#Region "Waist Yokes"
	''' <summary>
	''' Writes a yoke step whose wording and picture depend first on LStyle and then, for unmatched
	''' styles, on UStyle. Pants and other garments get different yoke pictures for the inset-panel
	''' and jeans cases.
	''' </summary>
	Friend Sub SewWaistYokes(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Yoke"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		If gbSmallPatterns Then DollsConstructionNotes("Waist Yoke", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		' Every branch of this nested Select assigns sImageName, so the picture placed after the
		' list is always chosen by this call.
		Select Case udtStyleText.LStyle
			' Stretch yokes are sewn like ribbing, as a folded tube stretched onto the waistline,
			' and reuse RibbingWaist.png.
			Case "Stretch Yoke", "Yoga Pants"
				AppendListItem("With RIGHT sides together, fold the yoke in half matching the short ends and stitch the short ends.", sBodyText)
				AppendListItem("Trim the seam allowance and press.", sBodyText)
				AppendListItem("With WRONG sides together, fold the yoke in half lengthwise matching the raw edges to create a tube.", sBodyText)
				AppendListItem("With RIGHT sides together, stretch and pin the yoke to the waistline matching the raw edges.", sBodyText)
				AppendListItem("Stitch the yoke to the waistline along the seamline.", sBodyText)
				AppendListItem("Serge or overcase the seam allowances.", sBodyText)
				AppendListItem("Press the yoke up and the seams down toward the garment.", sBodyText)
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\RibbingWaist.png"
			Case "Princess with Inset Panel", "Inset Panel"
				AppendListItem("With RIGHT sides together, pin the front yoke to the front matching the center front and sideseam and stitch.", sBodyText)
				AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
				AppendListItem("Press seam allowances up toward waistline.", sBodyText)
				AppendListItem("Topstitch if desired.", sBodyText)
				' Only gtPants selects the pants picture. Any other garment type falls to the
				' skirt picture.
				Select Case giGarmentType
					Case gtPants
						sImageName = udtImagePath.GuideSheets & "WAISTLINES\InsetPanelPants.png"
					Case Else
						sImageName = udtImagePath.GuideSheets & "WAISTLINES\InsetPanelSkirt.png"
				End Select
			Case "Jeans", "Classic Jeans"
				AppendListItem("With RIGHT sides together, pin the back yoke to the back matching the center back and sideseam and stitch.", sBodyText)
				AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
				AppendListItem("Press seam allowances up toward waistline.", sBodyText)
				AppendListItem("Topstitch if desired.", sBodyText)
				Select Case giGarmentType
					Case gtPants
						sImageName = udtImagePath.GuideSheets & "WAISTLINES\JeansPantYoke.png"
					Case Else
						sImageName = udtImagePath.GuideSheets & "WAISTLINES\JeansSkirtYoke.png"
				End Select
			' When LStyle matches no case, UStyle is checked for jeans. Any remaining style gets
			' the generic front-and-back yoke text and WaistYoke.png.
			Case Else
				Select Case udtStyleText.UStyle
					Case "Jeans", "Classic Jeans"
						AppendListItem("With RIGHT sides together, pin the back yoke to the back matching the center back and sideseam and stitch.", sBodyText)
						AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
						AppendListItem("Press seam allowances up toward waistline.", sBodyText)
						AppendListItem("Topstitch if desired.", sBodyText)
						Select Case giGarmentType
							Case gtPants
								sImageName = udtImagePath.GuideSheets & "WAISTLINES\JeansPantYoke.png"
							Case Else
								sImageName = udtImagePath.GuideSheets & "WAISTLINES\JeansSkirtYoke.png"
						End Select
					Case Else
						AppendListItem("With RIGHT sides together, pin the front yoke to the front matching center front and sideseam and stitch.", sBodyText)
						AppendListItem("With RIGHT sides together, pin the back yoke to the back matching the center back and sideseam and stitch.", sBodyText)
						AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
						AppendListItem("Press seam allowances up toward waistline.", sBodyText)
						sImageName = udtImagePath.GuideSheets & "WAISTLINES\WaistYoke.png"
				End Select
		End Select
		CreateNumberedList(sBodyText)
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub

	''' <summary>
	''' Writes the jeans back-yoke step directly. Its items and picture choice match the jeans
	''' branch of SewWaistYokes.
	''' </summary>
	Friend Sub SewJeansYoke(ByRef sBodyText As String)
		giStepCounter += 1
		sStepTitle = "Sew Yoke"
		InsertImageDivider()
		InsertStepTitle(sStepTitle, sBodyText)

		If gbSmallPatterns Then DollsConstructionNotes("Waist Yoke", sBodyText)

		SetListCounter(True, sColSpan, sBodyText)
		AppendListItem("With RIGHT sides together, pin the back yoke to the back matching the center back and sideseam and stitch.", sBodyText)
		AppendListItem("Trim seam allowances and apply desired seam finish.", sBodyText)
		AppendListItem("Press seam allowances up toward waistline.", sBodyText)
		AppendListItem("Topstitch if desired.", sBodyText)
		CreateNumberedList(sBodyText)

		' As in SewWaistYokes, gtPants selects JeansPantYoke.png and every other garment type
		' selects JeansSkirtYoke.png.
		Select Case giGarmentType
			Case gtPants
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\JeansPantYoke.png"
			Case Else
				sImageName = udtImagePath.GuideSheets & "WAISTLINES\JeansSkirtYoke.png"
		End Select
		PlaceImageWithCaptionAbove(sImageName, "")
	End Sub
#End Region

End Module
