' Builds the knit and activewear top steps of a sewing guide sheet. Each Friend Sub appends one
' numbered step to the caller's text, then places a matching picture. Every step runs in the same
' order: advance the shared giStepCounter, set the title, insert an image divider, write the
' title, open a list with SetListCounter, append items, close them with CreateNumberedList, and
' finally build a path under udtImagePath.GuideSheets and place that image with an empty caption.
' The module-level title, image and style variables are scratch space that each call overwrites.
' Branching depends only on the global udtStyleText and udtStyle records and the flags callers
' pass in.
Imports ElraDor.modGuideSheets
Imports ElraDor.modGSHTML
Imports ElraDor.modGSSeamsImages
Imports ElraDor.modGSFunctions

Module modGSKnitTops

#Region "Module Level Working Variables"

    ''' <summary>
    ''' Scratch title for the step being built; every Sub overwrites it before handing it to
    ''' InsertStepTitle, so no title carries over between steps.
    ''' </summary>
    Private sStepTitle As String
    ''' <summary>
    ''' Full path of the current step's picture, rebuilt from the guide-sheet folder before each
    ''' PlaceImageWithCaptionAbove call.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' The fixed value "3" passed to every SetListCounter call here, so all lists produced by this
    ''' module get the same setting.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ' general instruction work variables
    Private sFStyle As String = ""
    ''' <summary>
    ''' Only SewActivewearTop sets this, together with sFStyle, and only its neckline picture name
    ''' uses it.
    ''' </summary>
    Private sFNeck As String = ""
    ''' <summary>
    ''' Only SewBallerina fills this from GetGSWaistFit, and it is used solely as the suffix of the
    ''' Ballerina picture name.
    ''' </summary>
    Private sWaistFit As String = ""

#End Region

#Region "Activewear Tops"

    ''' <summary>
    ''' Writes the neckline finishing step for an activewear top; both the title and the list items
    ''' follow udtStyleText.BodiceStyle.
    ''' </summary>
    Friend Sub SewActivewearTop(ByRef sBodyText As String)

        ' Front style and neck abbreviation are read first because the neckline picture name at
        ' the end of the step is built from them.
        sFStyle = GetGSFrontStyle()
        sFNeck = GetGSFNeckAbbr()

        ' Finish Neckline
        giStepCounter += 1
        sStepTitle = "Finish " & udtStyleText.BodiceStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' The three tests are separate, but they compare against distinct strings, so at most one
        ' item is added. Any other bodice style still gets a titled step with an empty list and a
        ' picture.
        If udtStyleText.BodiceStyle = "Halter" Then
            AppendListItem("Finish the front and back neckline and armholes.", sBodyText)
        End If

        If udtStyleText.BodiceStyle = "Bandeau" Then
            AppendListItem("Clean finish the front and back neckline.", sBodyText)
        End If

        If udtStyleText.BodiceStyle = "Spaghetti Strap" Then
            AppendListItem("Clean finish the front and back neckline and armholes.", sBodyText)
        End If

        CreateNumberedList(sBodyText)

        ' Example: front style A and neck abbreviation B give the guide-sheet folder plus
        ' NECKLINES\KNITS\ABNeckline.png, so each style and neck pair needs its own picture file.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\KNITS\" & sFStyle & sFNeck & "Neckline.png"
        PlaceImageWithCaptionAbove(sImageName, "")


    End Sub

    ''' <summary>
    ''' Writes the same six princess-seam items whatever the flags are; bMakePrincess and
    ''' bBMakePrincess affect nothing here and are passed unchanged to ActivewearPrincessPics.
    ''' </summary>
    Friend Sub SewActivewearPrincessSeams(ByRef sBodyText As String, bMakePrincess As Boolean, bBMakePrincess As Boolean)

        ' Princess Seams
        giStepCounter += 1
        sStepTitle = "Sew Princess Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together and the SIDE front on top, pin the front to the side front along the princess seam matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
        AppendListItem("With RIGHT sides together and the SIDE back on top, pin the back to the side back along the princess seam matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the princess seams flat.", sBodyText)
        CreateNumberedList(sBodyText)
        ' The pictures are placed only after CreateNumberedList has closed the list, which matches
        ' the text-then-image order of every other step.
        ActivewearPrincessPics(bMakePrincess, bBMakePrincess)

    End Sub

#End Region

#Region "Woven All"

    ''' <summary>
    ''' Emits the lapped front and back step; the title joins UStyle and BodiceStyle with a single
    ''' space.
    ''' </summary>
    Friend Sub SewBallerina(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew " & udtStyleText.UStyle & " " & udtStyleText.BodiceStyle
        ' Waist fit is fetched before any output so it can become the picture name's suffix; for
        ' example, a fit value F selects SHIRTS\BallerinaF.png.
        sWaistFit = GetGSWaistFit()

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the front and back necklines.", sBodyText)
        AppendListItem("With RIGHT sides together, lap the right FRONT over the left FRONT and baste along the sideseam.", sBodyText)
        AppendListItem("With RIGHT sides together, lap the right BACK over the left BACK and baste along the sideseam.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\Ballerina" & sWaistFit & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Fixed ten-item list with one fixed picture; no style or garment data is read.
    ''' </summary>
    Friend Sub SewBikeShirt(ByRef sBodyText As String)

        ' Here the title is set before the counter is advanced, unlike most Subs; neither
        ' statement reads what the other writes, so the order has no effect.
        sStepTitle = "Sew Bike Shirt"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Clean finish the lower edge of the shirt back.", sBodyText)
        AppendListItem("Reinforce the pocket markngs.", sBodyText)
        AppendListItem("With RIGHT sides together, fold up the lower back edge along the marked foldline matching the sideseams and marking symbols.", sBodyText)
        AppendListItem("Stitch along each sideseam from the folded edge to the marking.", sBodyText)
        AppendListItem("Trim the seam allowances and clip to the marking.", sBodyText)
        AppendListItem("Turn the pocket right side out and press.", sBodyText)
        AppendListItem("Stitch vertical seams to create pockets, as desired.", sBodyText)
        AppendListItem("Attach velcro, zippers or snaps to close the pockets, as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the shoulder seams and sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances and finish as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\BikeShirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Fixed four-item crossed front panel step with one fixed picture.
    ''' </summary>
    Friend Sub SewCrossedPanel(ByRef sBodyText As String)

        sStepTitle = "Sew Crossed Panel"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Clean finish the front neck edges on the left and right front sections.", sBodyText)
        AppendListItem("Pin the RIGHT front over the LEFT front matching the seams and marking symbols and baste to hold in place.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the side fronts.", sBodyText)
        AppendListItem("Trim the seam allowances and finish as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\CrossedPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Fixed seven-item step for the sectioned front that forms a center front opening, followed by
    ''' one fixed picture.
    ''' </summary>
    Friend Sub SewDecoTop(ByRef sBodyText As String)

        sStepTitle = "Sew Deco Top"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Complete the top front by stitching the sections with RIGHT sides together.", sBodyText)
        AppendListItem("Stitch the yoke front to the upper front.", sBodyText)
        AppendListItem("Stitch the front to the side front.", sBodyText)
        AppendListItem("Stitch the lower sections to the upper sections.", sBodyText)
        AppendListItem("A diamond opening will be formed at center front.", sBodyText)
        AppendListItem("Finish the seams, as desired.", sBodyText)
        AppendListItem("Finish the diamond opening, as desired.  The opening can be turned and stitched or faced with a rectangle of fabric.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\DecoTop.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Fixed five-item puzzle front step with one fixed picture.
    ''' </summary>
    Friend Sub SewPuzzleTop(ByRef sBodyText As String)

        sStepTitle = "Sew Puzzle Top"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Complete the puzzle top front by stitching pinning the sections with RIGHT sides together.", sBodyText)
        AppendListItem("Stitch the middle left section to the middle right section.", sBodyText)
        AppendListItem("Stitch the top section to the top of the section just completed.", sBodyText)
        AppendListItem("Stitch the lower left and lower right secttion to the bottom of the middle section.", sBodyText)
        AppendListItem("Finish the seams, as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\PuzzleTop.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Ribbing inset step; only its first two items depend on the closure setting, and the rest are
    ''' shared.
    ''' </summary>
    Friend Sub SewRibbingInset(ByRef sBodyText As String)

        sStepTitle = "Sew Ribbing Inset"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Closure 0 gives one ribbing strip folded and seamed at center back. Any other value,
        ' including negative ones, gives separate front and back ribbing joined along one short
        ' seam. Both paths add two items, so the list always has six.
        Select Case udtStyle.UClosure
            Case 0
                AppendListItem("With RIGHT sides together, fold ribbing inset in half widthwise and stitch the center back seam.", sBodyText)
                AppendListItem("Finish seam as desired and press.", sBodyText)

            Case Else
                AppendListItem("With RIGHT sides together, pin the front ribbing to the back ribbing along one short seam and stitch.", sBodyText)
                AppendListItem("Finish seam as desired and press.", sBodyText)
        End Select

        AppendListItem("With RIGHT sides together, stitch the top of ribbing inset to the bottom seam of the front and back stretch the ribbing to fit.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bottom ribbing inset to the top seam of the lower front and lower back stretch the ribbing to fit.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Press the top seam down toward the ribbing and the bottom seam up toward the ribbing.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\RibbingInset.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' The title ends with the name GetGarmentType returns for the global giGarmentType, so it
    ''' changes with the current garment type.
    ''' </summary>
    Friend Sub SewShoulderCutOut(ByRef sBodyText As String)
        sStepTitle = "Sew Shoulder Cut Out " & GetGarmentType(giGarmentType)
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch reinforcement stitches along the front and back neckline seams at the strap markings.", sBodyText)
        AppendListItem("Clip to the stitching at the strap marking symbols as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front strap to the back strap at the shoulder seam.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the shoulder seams.", sBodyText)
        AppendListItem("Clean finish the neckline edge of the strap.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the right shoulder seam.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press the shoulder seams.", sBodyText)
        AppendListItem("Clean finish the neckline edge of the front and back bodice.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front and back strap to the bodice front and back matching the marking symbols.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams down toward the bodice and top stitch to match the neckline seams.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\ShoulderCutOut1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' An extra divider between the two pictures keeps them apart, so this one step places two
        ' images after its single list.
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "SHIRTS\ShoulderCutOut2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Fixed three-item step whose title, like the shoulder cut out one, ends with the current
    ''' garment type name.
    ''' </summary>
    Friend Sub SewShoulderDrapeTop(ByRef sBodyText As String)

        sStepTitle = "Sew Shoulder Drape " & GetGarmentType(giGarmentType)
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams and sideeams.", sBodyText)
        AppendListItem("Trim the seam allowances and apply any desired seam finish.", sBodyText)
        AppendListItem("Finish the front and back necklines and sleeve hem, as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\ShoulderDrapeTop.png"
        PlaceImageWithCaptionAbove(sImageName, "")


    End Sub

    ''' <summary>
    ''' Opens and closes a list without adding any items, then places a picture from the SHIRTS
    ''' folder.
    ''' </summary>
    Friend Sub SewSportBra(ByRef sBodyText As String)

        sStepTitle = "Sew Sport Bra"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\" & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' The title uses only UStyle, without the bodice style; items and picture are fixed.
    ''' </summary>
    Friend Sub SewYogaTop(ByRef sBodyText As String)

        sStepTitle = "Sew " & udtStyleText.UStyle
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the front and back necklines and hemlines.", sBodyText)
        AppendListItem("Pin the RIGHT front over the LEFT front matching the sideseams and baste along the short sideseams.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back at the shoulder seams and sideseams.", sBodyText)
        AppendListItem("Finish the seams, as desired.", sBodyText)
        AppendListItem("Finish the armholes.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SHIRTS\YogaTop.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


#End Region

End Module
