''' <summary>
''' Guide sheet steps for the lower garment: waist darts and pleats, gathers, ruching and gored
''' seams, written the same way as the upper garment steps of modGSDarts.
''' </summary>
Module modGSLowerGarmentSteps

    ''' <summary>
    ''' These fields are shared by every step in this module and keep their last values between
    ''' calls, so each method sets the title and any image name before it reads them.
    ''' </summary>
    Private sStepTitle As String = "", sImageName1 As String = "", sImageName2 As String = ""
    ''' <summary>
    ''' Only SewLowerDarts sets sGarment, from GetGSLowerDartsGarmentType, and only its step title
    ''' uses it.
    ''' </summary>
    Private sGarment As String = ""

    ''' <summary>
    ''' This column span is passed to every list of this module.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' The step counter, divider and title are written whatever the flags are. The numbered list
    ''' appears only when at least one flag is True. For example, False and True still give the four
    ''' dart items.
    ''' </summary>
    Friend Sub SewLowerDarts(bMakeLowerDarts As Boolean, bBMakeLowerDarts As Boolean, ByRef sBodyText As String)
        sGarment = GetGSLowerDartsGarmentType()

        ' Every step method here follows the same order: raise giStepCounter once, insert the
        ' divider, then the title, then the list and any pictures.
        giStepCounter += 1
        sStepTitle = "Sew " & sGarment & " Darts"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Either flag alone is enough, so a back-only dart choice still gets the full front and
        ' back wording.
        If bMakeLowerDarts = True Or bBMakeLowerDarts = True Then
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Sew all front and back waist darts at the same time unless otherwise instructed.", sBodyText)
            AppendListItem("Always stitch darts from the wide end at the waist to the point.", sBodyText)
            AppendListItem("Backstitch at the point of a dart into the dart fold or tie the thread ends at the point by hand.", sBodyText)
            AppendListItem("Press waist darts toward the center front or center back of the garment.", sBodyText)
            ' Only a Lining value of 2 adds the repeat item, as a fifth entry. Any other value
            ' leaves the list at four items.
            If udtStyle.Lining = 2 Then
                AppendListItem("Repeat the above steps for the lining.", sBodyText)
            End If
            ' Each SetListCounter call in this module is closed by one CreateNumberedList call
            ' after its last AppendListItem.
            CreateNumberedList(sBodyText)
        End If

        ' Both flags are passed on to LowerDartPics even when no list was written, so the pictures
        ' do not depend on the list.
        LowerDartPics(bMakeLowerDarts, bBMakeLowerDarts)

    End Sub

    ''' <summary>
    ''' The flag adds only the back dart item, as the third entry after the two pleat items, and
    ''' does not change the title or the picture.
    ''' </summary>
    Friend Sub SewTrouserPleats(bBMakeLowerDarts As Boolean, ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Trouser Pleats"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("On the RIGHT side of the front, bring the marked pleat lines together and fold the pleats toward the side seam.", sBodyText)
        AppendListItem("Baste the pleats across the top within the seam allowance and press them lightly.", sBodyText)
        If bBMakeLowerDarts Then
            AppendListItem("Sew the back darts from the waist to the point and press them toward the center back.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        ' Picture paths are the GuideSheets folder from udtImagePath plus a fixed GLOSSARY file
        ' name.
        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\trouserpleats.png"
        PlaceImageWithCaptionAbove(sImageName1)

    End Sub

    ''' <summary>
    ''' The pleats are stitched like darts and then pressed open. The title is "Sew Box Pleats"
    ''' although the method name says darted.
    ''' </summary>
    Friend Sub SewDartedBoxPleats(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Box Pleats"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold each box pleat along its center line and stitch along the marked lines from the waist to the dot, as for a dart.", sBodyText)
        AppendListItem("Open each pleat flat over its stitching so that its fold lines meet, and press.", sBodyText)
        AppendListItem("Baste the pleats across the top within the seam allowance.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\BoxPleats.png"
        PlaceImageWithCaptionAbove(sImageName1)

    End Sub

    ''' <summary>
    ''' The center seams come first because the pleat folds are set to meet them.
    ''' </summary>
    Friend Sub SewCulottePleats(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Culotte Pleats"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Sew the center front and center back seams down to the crotch.", sBodyText)
        AppendListItem("Fold the front and back pleats along the marked lines so that the folds meet at the center seams, and press.", sBodyText)
        AppendListItem("Baste the pleats across the top within the seam allowance.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Both knife and box pleat pictures are shown, each with its own caption, since this step
        ' does not know which kind the pattern uses.
        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\KnifePleats.png"
        sImageName2 = udtImagePath.GuideSheets & "GLOSSARY\BoxPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Knife Pleats", "Box or Inverted Pleats")

    End Sub

    ''' <summary>
    ''' The three items give the usual two-row gathering method, and the step always adds one
    ''' picture.
    ''' </summary>
    Friend Sub SewGathers(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Gathers"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Sew two rows of long machine stitches within the seam allowance between the marked gathering points, leaving long thread ends.", sBodyText)
        AppendListItem("Pull the bobbin threads to gather the edge until it matches the edge it is sewn to.", sBodyText)
        AppendListItem("Spread the gathers evenly and tie the thread ends.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\gathers.png"
        PlaceImageWithCaptionAbove(sImageName1)

    End Sub

    ''' <summary>
    ''' No picture is placed for ruching, so sImageName1 keeps whatever the previous step set but is
    ''' not read here.
    ''' </summary>
    Friend Sub SewRuching(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Ruching"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut a length of narrow elastic the length of the ruching line marked on the pattern.", sBodyText)
        AppendListItem("On the WRONG side, stretch the elastic along the marked line and zigzag it in place within the seam allowance.", sBodyText)
        AppendListItem("Release the elastic so that the fabric gathers along the line.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

    Friend Sub SewGoredSkirtSeams(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Gored Skirt Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the gores together along their long edges, matching the notches.", sBodyText)
        AppendListItem("Stitch each seam from the hem to the waist so that the gores do not stretch.", sBodyText)
        AppendListItem("Finish the seam allowances and press them open.", sBodyText)
        ' The lining repeat uses the same Lining value of 2 rule as the lower darts step.
        If udtStyle.Lining = 2 Then
            AppendListItem("Repeat the above steps for the lining.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "GLOSSARY\goredseams.png"
        PlaceImageWithCaptionAbove(sImageName1)

    End Sub

End Module
