''' <summary>
''' Builds the guide-sheet instructions for panty, bloomer, shorts and leg-elastic steps, writing
''' everything into the caller's sBodyText, which is passed ByRef. Each Sub raises the global step
''' counter, adds a divider and a step title, and appends fixed instruction items to numbered lists.
''' Which items appear depends on the current style selections in udtStyle and udtStyleText. The
''' list is then closed with CreateNumberedList and one illustration is placed; its path is the
''' guide-sheet image folder plus name parts taken from the style. The module-level strings are
''' scratch values that each Sub assigns before it reads them, so a caller can run these Subs in any
''' order.
''' </summary>
Module modGSPanties
    ''' <summary>
    ''' Title text for the step being built, overwritten at the start of every Sub before
    ''' InsertStepTitle reads it.
    ''' </summary>
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' Full image path, rebuilt by each Sub just before PlaceImageWithCaptionAbove is called.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' Passed as the second argument to every SetListCounter call here, so all numbered lists in
    ''' this module are opened with the same value.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Either "" or "Panel", depending on udtStyle.CrotchPanel; it is appended to image file names
    ''' so that crotch-panel styles get their own illustration.
    ''' </summary>
    Dim sLegStyle As String = ""
    ''' <summary>
    ''' Used only by SewPantyPrincessSeams to carry the LDarts text into its maillot image name.
    ''' </summary>
    Dim sStyleline As String = ""

    ''' <summary>
    ''' Emits the standard panty step: optional style-line seams first, then crotch seam items, then
    ''' side seams, then one image chosen from the style line, crotch panel and thong settings.
    ''' </summary>
    Friend Sub SewPanties(ByRef sBodyText As String)
        ' The counter is raised before InsertStepTitle runs, so it already holds this step's value
        ' when the title is written.
        giStepCounter += 1
        sStepTitle = "Sew Panties"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Doll construction notes are inserted only for small patterns, between the title and the
        ' numbered list.
        If gbSmallPatterns Then
            DollsConstructionNotes("Panties", sBodyText)
        End If
        SetListCounter(True, sColSpan, sBodyText)

        ' Only "Princess" and "Shirred" add seam items; any other LDarts value goes straight to
        ' the crotch items.
        Select Case udtStyleText.LDarts
            Case Is = "Princess"
                AppendListItem("With RIGHT sides together, pin the side fronts to the front and the side backs to the back.", sBodyText)
                AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
                AppendListItem("Trim seams close to stitching.", sBodyText)
            Case Is = "Shirred"
                AppendListItem("Make two rows of basting stitches along each side of the panty front.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the side fronts to the front pulling up the basting stitches to fit.", sBodyText)
                AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
                AppendListItem("Trim seams close to stitching.", sBodyText)
        End Select
        ' A crotch panel needs a pin step and a stitch step; without a panel, only the crotch
        ' pinning item is added.
        If udtStyle.CrotchPanel Then
            AppendListItem("With RIGHT sides together, pin the crotch panel to the front and back crotch seams.", sBodyText)
            AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        Else
            AppendListItem("With RIGHT sides together, pin the panties together along the crotch seam.", sBodyText)
        End If
        AppendListItem("With RIGHT sides together, pin the panties together at the sideseams.", sBodyText)
        AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Reset explicitly because the field is shared at module level and would otherwise keep
        ' "Panel" from an earlier call.
        sLegStyle = ""
        If udtStyle.CrotchPanel Then
            sLegStyle = "Panel"
        End If

        ' Image choice, for example: LDarts "Shirred" with a crotch panel gives GuideSheets &
        ' "PANTIES\PantiesShirredPanel.png".
        Select Case udtStyleText.LDarts
            Case Is = "Princess", "Shirred"
                sImageName = udtImagePath.GuideSheets & "PANTIES\Panties" & udtStyleText.LDarts & sLegStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case Else
                ' The thong test only runs when LDarts is neither "Princess" nor "Shirred"; either
                ' PantyStyle or LStyle being "Thong" selects the thong image, and sLegStyle is
                ' ignored.
                If udtStyleText.PantyStyle = "Thong" Or udtStyleText.LStyle = "Thong" Then
                    sImageName = udtImagePath.GuideSheets & "PANTIES\PantiesThong.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                Else
                    ' Without a panel the name is "Panties.png"; with a panel it is
                    ' "PantiesPanel.png".
                    sImageName = udtImagePath.GuideSheets & "PANTIES\Panties" & sLegStyle & ".png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Always writes the crotch-panel sequence and uses the panel image, whatever the value of
    ''' udtStyle.CrotchPanel.
    ''' </summary>
    Friend Sub SewTwoPcBloomers(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Bloomers"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        If gbSmallPatterns Then
            DollsConstructionNotes("Panties", sBodyText)
        End If
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the crotch panel to the front and back crotch seams.", sBodyText)
        AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the panties together at the sideseams.", sBodyText)
        AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "PANTIES\PantiesPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' One-piece panties need only side-seam items; the image name is fixed rather than built from
    ''' the style.
    ''' </summary>
    Friend Sub SewOnePiecePanties(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Panties"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        If gbSmallPatterns Then
            DollsConstructionNotes("Panties", sBodyText)
        End If
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the panties together at the sideseams.", sBodyText)
        AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "PANTIES\PantiesPMC.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Works like SewPanties but without doll notes. Only "Princess" adds style-line seams, and the
    ''' image name can also carry an "Empire" part taken from the upper-body style.
    ''' </summary>
    Friend Sub SewLeotardPanties(ByRef sBodyText As String)
        ' Stays "" unless the leotard condition below holds; it is placed between the style-line
        ' part and sLegStyle in the image names.
        Dim LeotardLegStyle As String = ""

        giStepCounter += 1
        sStepTitle = "Sew Panties"

        'Set Leotard Leg Style
        If udtStyleText.UStyle = "Leotard" And udtStyle.ULength = 3 Then
            LeotardLegStyle = "Empire"
        End If

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Unlike SewPanties, "Shirred" adds no items here, so shirred leotards get only the crotch
        ' and side-seam items.
        Select Case udtStyleText.LDarts
            Case Is = "Princess"
                AppendListItem("With RIGHT sides together, pin the side fronts to the front and the side backs to the back.", sBodyText)
                AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
                AppendListItem("Trim seams close to stitching.", sBodyText)
        End Select
        If udtStyle.CrotchPanel Then
            AppendListItem("With RIGHT sides together, pin the crotch panel to the front and back crotch seams.", sBodyText)
            AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        Else
            AppendListItem("With RIGHT sides together, pin the panties together along the crotch seam.", sBodyText)
        End If
        AppendListItem("With RIGHT sides together, pin the panties together at the sideseams.", sBodyText)
        AppendListItem("Stitch the seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)

        sLegStyle = ""
        If udtStyle.CrotchPanel Then
            sLegStyle = "Panel"
        End If

        ' Example: Princess, Empire leg and a crotch panel give
        ' "PANTIES\PantiesPrincessEmpirePanel.png".
        Select Case udtStyleText.LDarts
            Case Is = "Princess"
                sImageName = udtImagePath.GuideSheets & "PANTIES\Panties" & udtStyleText.LDarts & LeotardLegStyle & sLegStyle & ".png"
                PlaceImageWithCaptionAbove(sImageName, "")
                ' Leaving here stops the thong check below from replacing the Princess image.
                Exit Sub
        End Select
        If udtStyleText.PantyStyle = "Thong" Or udtStyleText.LStyle = "Thong" Then
            sImageName = udtImagePath.GuideSheets & "PANTIES\PantiesThong.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            ' Example: a non-Empire leotard without a panel gives "PANTIES\Panties.png", and an
            ' Empire one with a panel gives "PANTIES\PantiesEmpirePanel.png".
            sImageName = udtImagePath.GuideSheets & "PANTIES\Panties" & LeotardLegStyle & sLegStyle & ".png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    ''' <summary>
    ''' Writes the crotch-panel construction step, and its illustration comes from the swimwear
    ''' elastic folder rather than PANTIES.
    ''' </summary>
    Friend Sub SewCrotchPanel(ByRef sBodyText As String)
        sStepTitle = "Sew Crotch Panel"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, sew the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, sew the shoulder, side, and crotch seams.", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\CrotchPanel.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes a style-line seam step whose title and image follow LDarts. For values other than
    ''' "Princess" or "Shirred", the title and image are still written but no numbered list is
    ''' opened.
    ''' </summary>
    Friend Sub SewPantyPrincessSeams(ByRef sBodyText As String)

        giStepCounter += 1

        ' For example, LDarts "Shirred" gives the title "Sew Shirred Panty Seams".
        sStepTitle = "Sew " & udtStyleText.LDarts & " Panty Seams"
        sLegStyle = ""
        If udtStyle.CrotchPanel Then
            sLegStyle = "Panel"
        End If
        sStyleline = udtStyleText.LDarts
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Each case opens and closes its own list, so an unmatched LDarts leaves no empty list
        ' behind.
        Select Case udtStyleText.LDarts
            Case Is = "Princess"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the side fronts to the front and the side backs to the back.", sBodyText)
                AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
                AppendListItem("Trim seams close to stitching.", sBodyText)
                AppendListItem("Topstitch seams, if desired.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Is = "Shirred"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Make two rows of basting stitches along each side of the panty front.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the side fronts to the front pulling up the basting stitches to fit.", sBodyText)
                AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
                AppendListItem("Trim seams close to stitching.", sBodyText)
                AppendListItem("Topstitch seams, if desired.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' Example: LDarts "Princess", ULength text "2" and a crotch panel give
        ' "SWIMWEAR\MAILLOT\MaillotPrincessPanties2Panel.png".
        sImageName = udtImagePath.GuideSheets & "SWIMWEAR\MAILLOT\Maillot" & sStyleline & "Panties" & udtStyleText.ULength & sLegStyle & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' The title follows the chosen panty style; the items cover the crotch seam, leg finishing and
    ''' top-edge binding that is extended to form side ties.
    ''' </summary>
    Friend Sub SewStringPanties(ByRef sBodyText As String)

        giStepCounter += 1

        ' PantyStyle is used verbatim, so the title reads "Sew " followed by whatever text that
        ' field holds.
        sStepTitle = "Sew " & udtStyleText.PantyStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the crotch panel to the back crotch seam.", sBodyText)
        AppendListItem("Stitch along the seamline to secure.", sBodyText)
        AppendListItem("Apply desired seam finish and press.", sBodyText)
        AppendListItem("Clean finish the leg openings or attach elastic, bias binding, or other decorative trim.", sBodyText)
        AppendListItem("Attach bias binding to the front and back top edges cutting binding long enough to create ties at the sides.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "PANTIES\StringPanties.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Infant bloomers are built from front, back and inseam seams instead of side seams.
    ''' </summary>
    Friend Sub SewInfantBloomers(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.PantyStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        If gbSmallPatterns Then
            ' Uses "Bloomers" as the notes key, whereas the panty Subs pass "Panties".
            DollsConstructionNotes("Bloomers", sBodyText)
        End If
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties along the center front seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties along the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties along the inseam.", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "PANTIES\InfantBloomers.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Same seam order as the infant bloomers except that side seams replace the inseam, with a
    ''' fixed Shorty image.
    ''' </summary>
    Friend Sub SewShorty(ByRef sBodyText As String)

        giStepCounter += 1

        sStepTitle = "Sew " & udtStyleText.PantyStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties along the center front seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties along the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the panties together at the sideseams.", sBodyText)
        AppendListItem("Stitch all seam allowances together with overlock or zig zag stitch.", sBodyText)
        AppendListItem("Trim seams close to stitching.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "PANTIES\Shorty.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' The title is taken from the lower style text. Unlike the overlock steps elsewhere, this list
    ''' ends with trimming and clipping curves.
    ''' </summary>
    Friend Sub SewTapPants(ByRef sBodyText As String)

        giStepCounter += 1

        ' LStyle supplies the garment name, so the title matches the lower-garment selection.
        sStepTitle = "Sew " & udtStyleText.LStyle

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the pants along the center front seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the pants along the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the pants together at the sideseams and along the inseam.", sBodyText)
        AppendListItem("Trim seams and clip curves.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "PANTS\TapPants.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Splits the boxer construction into three labelled groups, center back, sideseams and inseam,
    ''' and places one image after all of them.
    ''' </summary>
    Friend Sub SewBoxers(ByRef sBodyText As String)
        giStepCounter += 1

        sStepTitle = "Sew Boxers"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Each label is followed by its own SetListCounter and CreateNumberedList pair, so every
        ' group is a separate numbered list.
        InsertStepLabel("Sew Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the center back to the side back along the curved seamlines matching the circle marking symbols.", sBodyText)
        AppendListItem("Clip curved seam to stitching, if necessary.", sBodyText)
        AppendListItem("Stitch along the seamlines to secure.", sBodyText)
        AppendListItem("Apply desired seam finish and press.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front and back together at the sideseams.", sBodyText)
        AppendListItem("Stitch along the seamlines to secure.", sBodyText)
        AppendListItem("Apply desired seam finish and press.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Inseam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front and back together at the inseam.", sBodyText)
        AppendListItem("Stitch along the seamline to secure.", sBodyText)
        AppendListItem("Apply desired seam finish and press.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "PANTS\Boxers.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes the leg-elastic step and, for some upper styles, puts waistline elastic items in the
    ''' same list first; the image depends on the upper style.
    ''' </summary>
    Friend Sub SewElasticLegs(ByRef sBodyText As String)
        sStepTitle = "Attach Elastic to Leg Openings"
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Only "Bikini" and "Bloomers" add waistline items, and they come before the leg items
        ' because they are appended first.
        Select Case udtStyleText.UStyle
            Case Is = "Bikini", "Bloomers"
                AppendListItem("Cut elastic for waistline as shown in the elastic diagram.", sBodyText)
                ' The overlap amount text comes from SetUnitTextPositions, which is given the two
                ' alternatives "3/8" and "1".
                AppendListItem("Overlap the ends of the elastic for the waistline " & SetUnitTextPositions("3/8", "1") & " and stitch together with a zig zag stitch.", sBodyText)
                AppendListItem("Pin the elastic to the WRONG side of the waistline.", sBodyText)
                AppendListItem("Stitch through the elastic and fabric to secure to the waistline without stretching to fit.", sBodyText)
                AppendListItem("Fold the elastic to the WRONG side of the waistline and sew over the inner edge of the elastic stretching the elastic and fabric slightly while sewing.", sBodyText)
        End Select
        AppendListItem("Cut elastic for legs as shown in the elastic diagram.", sBodyText)
        AppendListItem("Overlap the ends of each piece of elastic for the leg openings " & SetUnitTextPositions("3/8", "1") & " and stitch together with a zig zag stitch.", sBodyText)
        AppendListItem("Pin the elastic to the WRONG side of the leg opening.", sBodyText)
        ' The front leg is attached without stretching and the back leg is stretched to fit, which
        ' is why these are two separate items.
        AppendListItem("Stitch through the elastic and fabric to secure to the front leg opening without stretching to fit.", sBodyText)
        AppendListItem("Stitch through the elastic and fabric to secure to the back leg opening stretching to fit.", sBodyText)
        AppendListItem("Fold the elastic to the WRONG side of the leg opening and sew over the inner edge of the elastic stretching the elastic and fabric slightly while sewing.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Leotard-type and maillot styles use the maillot elastic image. In Case Else, "Bloomers"
        ' also gets the maillot image, while "Bikini" and any other style get the bikini image.
        Select Case udtStyleText.UStyle
            Case Is = "Fitting Leotard", "Maillot", "Body Shaper", "Leotard", "Skirted Leotard"
                sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotPantiesElastic.png"
            Case Else
                If udtStyleText.UStyle = "Bloomers" Then
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\MaillotPantiesElastic.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "SWIMWEAR\ELASTIC\BikiniPantiesElastic.png"
                End If
        End Select
        ' sImageName is set on every branch above, so no value from a previous call reaches this
        ' line.
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub
End Module
