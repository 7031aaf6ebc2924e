''' <summary>
''' Writes the closure steps of a sewing guide sheet (buttons, plackets, gussets, zippers and flies)
''' by appending text to a body string passed ByRef and by placing pictures from the GuideSheets
''' folder. Dispatch routines such as SewButtonPlacket, InsertZippers and the three fly routines
''' read udtStyle, udtStyleText, udtSetting and giGarmentType, then pass the same body text to the
''' one variant routine that writes the step. A step-writing routine bumps giStepCounter once,
''' inserts an image divider and the title, and adds any notes. It then builds each numbered list
''' with SetListCounter, AppendListItem calls and a closing CreateNumberedList. Pictures come after
''' the lists, except in InsertInvisibleZipper, which places them before its last list is closed.
''' Picture file names are built by plain string concatenation of folder names and style text, so
''' every name the code can produce needs a matching file.
''' </summary>
Module modGSClosures
    ''' <summary>
    ''' These are shared by every routine in the module. Each routine sets them before each image
    ''' call, so no value is meant to carry over from one call to the next.
    ''' </summary>
    Private sImageName As String = "", sImageName1 As String = "", sImageName2 As String = ""
    ''' <summary>
    ''' Holds the title of the step being written. Most routines assign it just before
    ''' InsertStepTitle. As a module field, a title set by one routine is still readable after that
    ''' routine returns, and the next routine then overwrites it.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Every SetListCounter call in this module uses this column span, so all numbered lists share
    ''' one layout width.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' The button placket routines reload these on every call. As module fields they keep their
    ''' values after those routines return.
    ''' </summary>
    Private sFHemShape As String = "", sBHemShape As String = ""

    ''' <summary>
    ''' Only CleanFinishCenterPlacket assigns these. The fly routines declare their own local
    ''' sGarment, which hides this one.
    ''' </summary>
    Private sWaistFit As String = "", sGarment As String = ""

    '-------------------------------------------------------------------------------------
    'Sew Buttons and Buttonholes
    '-------------------------------------------------------------------------------------
    Friend Sub AttachButtons(ByRef sBodyText As String)
        ' Every routine that writes a titled step bumps giStepCounter exactly once, before the
        ' title is inserted.
        giStepCounter += 1
        ' This fixed title is the same for every gender and collar style. Only the list items and
        ' the picture below vary with the style values.
        sStepTitle = "Buttons and Buttonholes"

        ' Every step-writing routine here calls InsertImageDivider before InsertStepTitle, so each
        ' new title follows a divider rather than the last picture of the previous step. Keep this
        ' order when adding a routine, so steps stay visually separated.
        InsertImageDivider()
        ' Titles, notes and list items go into sBodyText, while the picture calls take no body
        ' text at all. Text and images therefore reach the output through different calls, and
        ' their order is set by the order of the calls in each routine.
        InsertStepTitle(sStepTitle, sBodyText)

        ' The note is written before the list is opened, so it sits between the title and the
        ' first numbered item. The same marking note opens SewHiddenPlacket unless ProgramFlag is
        ' 7.
        InsertNote("Buttonhole placement should be marked on the center front of your pattern.  Buttonhole markings can be placed on your patterns in the Pattern Editor prior to printing.", sBodyText)

        ' Opens a numbered list. Every SetListCounter in this module passes True and sColSpan, and
        ' each list is closed by exactly one CreateNumberedList before the next SetListCounter.
        ' Appending an item outside that pair would place it outside any numbered list.
        SetListCounter(True, sColSpan, sBodyText)
        ' Gender codes 1 and 3 mirror the layout and put the buttonholes on the LEFT placket.
        ' Every other code, including an unset one, puts them on the RIGHT. The image choice below
        ' tests the same two codes, so the two checks must stay matched.
        Select Case udtStyle.Gender
            Case 1, 3

                ' The LEFT and RIGHT wording here must agree with the image picked further down.
                ' Gender 1 writes LEFT buttonholes and, outside the skirt types, also gets
                ' ButtonholesMen.png.
                AppendListItem("Mark the buttonholes on the LEFT placket.", sBodyText)
                AppendListItem("Mark the buttons on the RIGHT placket.", sBodyText)

            Case Else

                AppendListItem("Mark the buttonholes on the RIGHT placket.", sBodyText)
                AppendListItem("Mark the buttons on the LEFT placket.", sBodyText)

        End Select
        ' This item is added for every gender, after the two side-specific marking items. The list
        ' therefore always holds at least four items: two marking items, this one and the closing
        ' sew-on item.
        AppendListItem("Make machine or hand worked buttonholes or apply snaps, as desired.", sBodyText)

        ' Collar styles 4, 5, 41 and 50 add a buttonhole item for the collar band.
        ' SewHiddenPlacket tests the same list, so keep the two lists matched.
        Select Case udtStyle.CollarStyle
            ' For example, CollarStyle 41 adds this collar-band item and gives a five-item list.
            ' CollarStyle 36, which SewButtonPlacket treats as a band collar, is not in this list
            ' and still gives four items.
            Case 4, 5, 41, 50
                AppendListItem("Make machine or hand worked buttonholes or attach snaps in collar band as desired.", sBodyText)

            Case Else

        End Select

        ' This item is always last, so buttons are sewn after every buttonhole, including the
        ' collar-band ones, has been made.
        AppendListItem("Sew on the buttons or attach snaps.", sBodyText)
        ' The list is closed before the picture is chosen, so the picture follows the numbered
        ' items in the body. None of the image branches below writes any text.
        CreateNumberedList(sBodyText)

        ' Types 8 and 18 use the skirt image for every gender. The gender-based image applies only
        ' to other garment types.
        Select Case giGarmentType
            Case gtSkirt, gtPMB06
                ' GuideSheets is joined by plain concatenation, so it must end with a path
                ' separator for this name to land inside its CLOSURES folder.
                sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonHolesSkirts.png"

            Case Else

                ' This repeats the gender codes 1 and 3 from the list above in If form. It runs
                ' only for garment types outside the skirt case, so a skirt with gender 1 still
                ' gets ButtonHolesSkirts.png while its text says LEFT buttonholes.
                If udtStyle.Gender = 1 Or udtStyle.Gender = 3 Then
                    sImageName = udtImagePath.GuideSheets + "\CLOSURES\" + "ButtonholesMen.png"
                Else
                    ' The WaistFit text is appended as it stands, spaces included. Each WaistFit
                    ' value therefore needs its own ButtonHoles<WaistFit>.png in the CLOSURES
                    ' folder.
                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonHoles" + udtStyleText.WaistFit + ".png"
                End If
        End Select
        ' An empty caption is passed here and in every picture call in this module, so no picture
        ' gets caption text. sImageName is overwritten before each call, so it never carries a
        ' name from an earlier step.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Button Placket
    '-------------------------------------------------------------------------------------
    Friend Sub SewButtonPlacket(ByRef sBodyText As String)
        ' The hidden placket is tested before the collar style, so UClosure 8 always gets the
        ' hidden placket, even with a band collar. Each branch exits before the counter bump
        ' below, because the routine it calls counts its own step.
        Select Case udtStyle.UClosure
            Case 8
                SewHiddenPlacket(sBodyText)
                ' Exit Sub is needed here because code after End Select would otherwise run and
                ' write a second placket step, with a second counter bump, after the hidden one.
                Exit Sub

            Case Else
        End Select

        ' This band-collar list (5, 36, 37, 48, 50) is a separate rule from the collar-band
        ' buttonhole list (4, 5, 41, 50) in AttachButtons and SewHiddenPlacket. Editing one list
        ' leaves the other unchanged.
        Select Case udtStyle.CollarStyle
            Case 5, 36, 37, 48, 50
                SewBandCollarsButtonPlacket(sBodyText)
                ' As with the hidden placket, leaving the routine here keeps the regular placket
                ' text out of the band-collar step.
                Exit Sub

            Case Else

        End Select

        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()
        ' The step is counted only after the hidden and band-collar branches have exited, because
        ' those routines count their own step.
        giStepCounter += 1
        ' The hidden and band-collar variants use this same title, so the printed heading reads
        ' Button Placket whichever placket routine writes it.
        sStepTitle = "Button Placket"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Only UClosure 3 and 4 add the center-line placement note. The hem warning that follows
        ' applies to every placket.
        Select Case udtStyle.UClosure
            ' For example, UClosure 3 gets the center-line note followed by the hem warning, while
            ' UClosure 5 gets only the hem warning. UClosure 8 never gets here, because it left
            ' through the hidden-placket branch above.
            Case 3, 4
                InsertNote("Buttonhole placement should be marked on the center line of the pattern.", sBodyText)

            Case Else
        End Select

        InsertNote("DO NOT stitch the hem until the garment has been completed.", sBodyText)

        ' This list has eight items. Unlike SewBandCollarsButtonPlacket, it stitches the neckline
        ' and then the hemline as two separate items. That matches the extra neckline picture this
        ' routine places after the list.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the plackets along the foldlines on the WRONG side of the fabric, as shown.", sBodyText)
        AppendListItem("With WRONG sides together, fold the placket seam allowance along the front seam line and press.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the placket back along the foldine and stitch the neckline along the seamline.", sBodyText)
        AppendListItem("Stitch the lower edge of the placket along the hemline.", sBodyText)
        AppendListItem("Trim seams carefully just to the pressed raw edge, as shown.", sBodyText)
        AppendListItem("Press the placket to the inside of the garment over the interfacing along the foldline.", sBodyText)
        AppendListItem("Fold up the hem along the hemline and tuck the side of the hem inside the placket. ", sBodyText)
        AppendListItem("Topstitch close to the folded edge to secure the placket.", sBodyText)
        CreateNumberedList(sBodyText)
        ' ButtonPlacket.png is also the first picture in SewBandCollarsButtonPlacket, so replacing
        ' that file changes both steps.
        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacket.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' Each further picture gets its own divider, so this routine places three pictures in all:
        ' the placket, the neckline and one lower-edge picture, separated by two dividers.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketNeckline.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        ' A garment that closes through the crotch gets the crotch image instead of a lower-edge
        ' image. Only for other garments does gbGSIsSeamHem choose between the seam and hem
        ' pictures. The UStyle texts must match the style names exactly, including case.
        If giGarmentType = gtJumpsuit Or udtStyleText.UStyle = "Bodysuit" Or udtStyleText.UStyle = "Combination" Or udtStyleText.UStyle = "Jumpsuit" Or udtStyleText.UStyle = "Playsuit" Then
            ' For example, a UStyle of Playsuit gets the crotch picture under any garment type,
            ' even when gbGSIsSeamHem is True. gtJumpsuit gets it for any style text.
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketCrotch.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            ' gbGSIsSeamHem is only read here, so it must already describe the current garment
            ' when this routine runs. The band-collar and hidden placket routines read it the same
            ' way for their last picture.
            If gbGSIsSeamHem Then
                sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketSeam.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Else
                sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketHem.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            End If
        End If

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Button Placket for Collar Bands
    '-------------------------------------------------------------------------------------
    Friend Sub SewBandCollarsButtonPlacket(ByRef sBodyText As String)
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()
        ' The counter is bumped unconditionally here. When this routine is reached from
        ' SewButtonPlacket, this is the only bump for the step, because that caller exits before
        ' its own.
        giStepCounter += 1
        sStepTitle = "Button Placket"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case giGarmentType
            Case gtActivewear
            Case Else
                ' When SewButtonPlacket sends the call here, CollarStyle is already 5, 36, 37, 48
                ' or 50. This note can therefore only appear for callers that arrive directly with
                ' CollarStyle below 1. Garment type 11 never gets it.
                If udtStyle.UClosure = 5 And udtStyle.CollarBand = False And udtStyle.CollarStyle < 1 Then
                    InsertNote("No collar band has been selected.  Neckline facings CANNOT be sewn to a neckline with the button placket.  Clean finish or apply bias binding or decorative serging to finish the neckline seam.", sBodyText)
                End If
        End Select
        ' Here the hem warning follows the optional collar-band note. A caller that arrives with
        ' UClosure 5, no band and CollarStyle below 1 therefore gets two notes in a row before the
        ' list.
        InsertNote("DO NOT stitch the hem until the garment has been completed.", sBodyText)

        ' This list has seven items. The neckline stitching of SewButtonPlacket is left out, and
        ' stitching along the hemline is folded into the fold-back item. The hem-tuck and
        ' topstitch items are the same as in SewButtonPlacket.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the plackets along the foldlines on the WRONG side of the fabric, as shown.", sBodyText)
        AppendListItem("With WRONG sides together, fold the placket seam allowance along the front seam line and press.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the placket back along the foldine and stitch the lower edge of the placket along the hemline.", sBodyText)
        AppendListItem("Trim seams carefully just to the pressed raw edge, as shown.", sBodyText)
        AppendListItem("Press the placket to the inside of the garment over the interfacing along the foldline.", sBodyText)
        AppendListItem("Fold up the hem along the hemline and tuck the side of the hem inside the placket. ", sBodyText)
        AppendListItem("Topstitch close to the folded edge to secure the placket.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Only two pictures follow: the shared placket picture and, after one divider, the seam or
        ' hem picture chosen by gbGSIsSeamHem.
        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacket.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        ' Unlike SewButtonPlacket, this routine shows no neckline or crotch image. The lower edge
        ' always uses the seam or hem picture.
        If gbGSIsSeamHem Then
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketSeam.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketHem.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Hidden Button Placket
    '-------------------------------------------------------------------------------------
    Friend Sub SewHiddenPlacket(ByRef sBodyText As String)
        giStepCounter += 1
        ' The hidden placket uses the same Button Placket title as the regular and band-collar
        ' plackets, so the printed heading does not tell the variants apart. Only the labels and
        ' pictures below do.
        sStepTitle = "Button Placket"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Any ProgramFlag other than 7, including 0, gets the center-front marking note. With 7,
        ' the step opens straight with the neckline note that follows.
        If udtGlobal.ProgramFlag <> 7 Then
            'ProgramFlag = 7 is when the blouse pattern is created for the custom skirt/blouse sets

            InsertNote("Buttonhole placement should be marked on the center front of your pattern.  Buttonhole markings can be placed on your patterns in the Pattern Editor prior to printing.", sBodyText)
        End If

        ' This neckline note is always shown, unlike the collar-band condition in
        ' SewBandCollarsButtonPlacket.
        InsertNote("The neckline edge should be finished with either a collar, bias binding or other decorative finish.", sBodyText)

        ' Every InsertBlankRow in this module is followed directly by an InsertStepLabel, which
        ' spaces the notes from the first labelled list.
        InsertBlankRow(sBodyText)

        ' The step is split into two labelled lists, right front first and then left front. Each
        ' list is opened by its own SetListCounter and closed by its own CreateNumberedList.
        InsertStepLabel("Sew Right Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With the RIGHT side of fabric FACE DOWN, mark the button and buttonhole markings as shown.", sBodyText)
        AppendListItem("Apply interfacing to the RIGHT pattern buttonhole placket from line 2 to the edge ", sBodyText)
        AppendListItem("With WRONG sides together, fold the placket seam allowance along the front seam line and press.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the placket back along the foldine and stitch the lower edge of the placket along the hemline.", sBodyText)
        AppendListItem("Trim carefully just to the pressed raw edge, as shown.", sBodyText)
        AppendListItem("On the RIGHT pattern only, press the placket to the inside on line 3 of the garment over the interfacing.", sBodyText)
        AppendListItem("Fold up the hem along the hemline and tuck the side of the hem inside the placket. ", sBodyText)
        AppendListItem("Topstitch close to the folded edge to secure the placket.", sBodyText)
        AppendListItem("Make machine or hand worked buttonholes as desired.", sBodyText)

        ' This is the same collar list as in AttachButtons. Keep the two matched so the
        ' collar-band buttonhole item appears for the same styles.
        Select Case udtStyle.CollarStyle
            ' For example, CollarStyle 4 adds this item and the right-front list grows from eleven
            ' to twelve items. Any other collar style leaves it at eleven.
            Case 4, 5, 41, 50
                AppendListItem("Make machine or hand worked buttonholes in collar band as desired.", sBodyText)

            Case Else
                'No collar, do nothing

        End Select
        ' These two items come after the optional collar-band buttonhole, so the placket is folded
        ' and topstitched only after every buttonhole on this side has been made.
        AppendListItem("On the RIGHT pattern only, fold under along line 1 and then fold back along line 2 to create the placket.", sBodyText)
        AppendListItem("Topstitch the placket along the folded edge to complete the buttonhole side.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Sew Left Front", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The left front gets buttons and no buttonholes. Its hem warning is a list item here, not
        ' a note.
        AppendListItem("On the LEFT pattern only, trim along line 4 and remove that section.", sBodyText)
        AppendListItem("Apply interfacing to the  LEFT pattern button placket as shown.", sBodyText)
        AppendListItem("With WRONG sides together, fold the placket seam allowance along the front seam line and press.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the placket back along the foldine and stitch the lower edge of the placket along the hemline.", sBodyText)
        AppendListItem("Trim carefully just to the pressed raw edge, as shown.", sBodyText)
        AppendListItem("On the LEFT pattern, press the placket to the inside of the garment over the interfacing along along line 1.", sBodyText)
        AppendListItem("Fold up the hem along the hemline and tuck the side of the hem inside the placket. ", sBodyText)
        AppendListItem("Topstitch close to the folded edge to secure the placket.", sBodyText)
        AppendListItem("DO NOT stitch the hem until the garment has been completed.", sBodyText)
        AppendListItem("Sew on the buttons.", sBodyText)
        CreateNumberedList(sBodyText)
        ' Two hidden-placket pictures come first. Then, after a divider, comes the same seam or
        ' hem picture that the other placket routines use, chosen by gbGSIsSeamHem.
        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "HiddenPlacket1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "HiddenPlacket2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        If gbGSIsSeamHem Then
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketSeam.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonPlacketHem.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Neckline Opening Gusset
    '-------------------------------------------------------------------------------------
    Friend Sub SewNeckGusset(ByRef sBodyText As String)
        ' This step has no notes. The title is followed directly by a four-item list and one
        ' picture.
        giStepCounter += 1
        sStepTitle = "Sew Gusset"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The clean-finish item is the same for every garment type. Only the second item's wording
        ' depends on the type.
        AppendListItem("Clean finish top of gusset or attach bias binding.", sBodyText)
        ' Types 6, 8 and 18 match the top of the gusset to the waistline and use GussetSeam.png.
        ' All other types use the neckline wording and GussetNeck.png. The two Select blocks must
        ' list the same types.
        Select Case giGarmentType
            Case gtPants, gtSkirt, gtPMB06
                AppendListItem("With RIGHT sides together, pin the each side of the gusset to the opening above the gusset marking matching the top of the gusset to the seam line of the waistline.", sBodyText)

            Case Else
                AppendListItem("With RIGHT sides together, pin the each side of the gusset to the opening above the gusset marking matching the top of the gusset to the seam line of the neckline.", sBodyText)
        End Select
        ' Stitching stops at the gusset marking and is backstitched there, so the opening below
        ' that point is left for the closure that the next item adds.
        AppendListItem("Stitch each side of the gusset from the top of the gusset to the gusset marking and back stitch to secure.", sBodyText)
        AppendListItem("Attach a button, snaps, or velcro as desired.", sBodyText)

        CreateNumberedList(sBodyText)
        Select Case giGarmentType
            Case gtPants, gtSkirt, gtPMB06
                ' GussetSeam.png goes with the waistline wording written above, and GussetNeck.png
                ' with the neckline wording. The image choice never reads the text, so only the
                ' matching type lists in the two Select blocks keep them paired.
                sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "GussetSeam.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case Else
                sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "GussetNeck.png"
                PlaceImageWithCaptionAbove(sImageName, "")
        End Select
    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Single Clean Finished Center Placket
    '-------------------------------------------------------------------------------------
    Friend Sub CleanFinishCenterPlacket(ByRef sBodyText As String)
        ' sImagePath starts empty and becomes NoWaistline only for an activewear Bodysuit. It is
        ' then reused to hold the whole folder path, so its first value only fills the subfolder
        ' slot of that path.
        Dim sStyle As String = "", sImagePath As String = ""

        ' Only the listed styles get images named after themselves, spaces removed ("Tie Top" gives
        ' "TieTop"). "Bib Top" uses the Straight images and any other style uses Classic.
        Select Case udtStyleText.UStyle
            ' For example, UStyle Tie Top gives sStyle TieTop, so the pictures become
            ' CPTieTopCB.png in the ZIP folder and CPTieTop.png in CLOSURES.
            Case "Bandeau", "Halter", "Raglan", "Strapless", "Strapped", "Sundress", "Tie Top", "Dolman"
                sStyle = Replace(udtStyleText.UStyle, " ", "")

            Case "Bib Top"
                sStyle = "Straight"

            Case Else
                sStyle = "Classic"

        End Select

        ' This routine always uses the Unfitted folder, whatever the style's waist fit.
        sWaistFit = "Unfitted"
        ' GetGSSideseamsGarmentType supplies the garment folder name. A Bodysuit built as garment
        ' type 11 uses the Jumpsuit folder with the NoWaistline subfolder instead.
        sGarment = GetGSSideseamsGarmentType()
        ' Both conditions must hold. A Bodysuit under another garment type, or another style under
        ' gtActivewear, keeps the folder name from GetGSSideseamsGarmentType and an empty
        ' subfolder slot.
        If giGarmentType = gtActivewear And udtStyleText.UStyle = "Bodysuit" Then
            sGarment = "Jumpsuit"
            sImagePath = "NoWaistline"
        End If

        ' The counter is bumped only after every name part has been settled. None of the steps
        ' above writes to the body text, so the step still starts with the divider and title.
        giStepCounter += 1
        sStepTitle = "Sew Placket"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' The four items stitch the seam below the marking and clean-finish it above. That upper
        ' part stays open as the placket, so the seam finish must allow pressing open.
        AppendListItem("With RIGHT sides together, stitch the seam from the hemline to the marking.", sBodyText)
        AppendListItem("Clip the seam allowance just to the stitching at the marking.", sBodyText)
        AppendListItem("Apply desired seam finish.  Seam finish must allow the seam to be pressed open.  Press the seam open.", sBodyText)
        AppendListItem("Clean finish both sides of the the seam above the marking.", sBodyText)

        CreateNumberedList(sBodyText)

        'CP=> Clean finish Placket
        sImagePath = udtImagePath.GuideSheets + "SEAMS\CENTERS\" + sGarment + "\" + sImagePath + "\" + sWaistFit + "\" + "ZIP\"
        ' The first name adds a CB suffix to the style, so a Classic style reads CPClassicCB.png
        ' from the ZIP folder built above.
        sImageName1 = sImagePath + "CP" + sStyle + "CB.png"

        ' The second image comes straight from the CLOSURES folder, for example CPHalter.png for a
        ' Halter or CPStraight.png for a Bib Top.
        sImageName2 = udtImagePath.GuideSheets + "CLOSURES\CP" + sStyle + ".png"

        ' This is the only two-picture call in the module. The ZIP-folder picture is passed first,
        ' and both captions are empty.
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Button Front Closure
    '-------------------------------------------------------------------------------------
    Friend Sub SkirtButtonFront(ByRef sBodyText As String)
        ' The step has a single six-item list and one picture, with no notes and no style or
        ' garment checks, so its output is the same on every call.
        giStepCounter += 1
        sStepTitle = "Button Front"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold the facing back along the foldine and stitch the lower edge of the facing along the hemline.", sBodyText)
        AppendListItem("Trim carefully just to the pressed raw edge, as shown.", sBodyText)
        AppendListItem("Turn the facing to the inside and press.", sBodyText)
        ' The hem is tucked inside the center front facing before it is stitched, so the facing
        ' covers the hem's side edge. That is why these two items come in this order.
        AppendListItem("Fold up the hem along the hemline and tuck the side of the hem inside the center front facing. ", sBodyText)
        AppendListItem("Stitch the hem to secure.", sBodyText)
        AppendListItem("Stitch the center front facing to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets + "\CLOSURES\" + "ButtonFront.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Insert Zippers
    '-------------------------------------------------------------------------------------
    Friend Sub InsertZippers(ByRef sBodyText As String)
        ' Vest styles always get a separating zipper, whatever udtSetting.ZipperType holds.
        Select Case udtStyleText.UStyle
            ' The vest names must match as written. A vest style under any other name falls
            ' through to the ZipperType setting below.
            Case "Classic Vest", "Formal Vest", "Pinafore Vest"
                InsertSeparatingZipper(sBodyText)
                Exit Sub

            Case Else

                ' ZipperType 0 is centered, 1 lapped, 2 invisible and 3 separating. Any other
                ' value adds no zipper step and leaves giStepCounter unchanged.
                Select Case udtSetting.ZipperType
                    ' The cases are listed as 0, 2, 1, 3. Select Case matches by value, so this
                    ' order has no effect on which routine runs.
                    Case 0
                        InsertCenteredZipper(sBodyText)


                    Case 2
                        InsertInvisibleZipper(sBodyText)

                    Case 1
                        InsertLappedZipper(sBodyText)

                    Case 3
                        ' With Lining 2, type 3 uses the lined front version. That version pins
                        ' right side to right side and backstitches only at the bottom. Any other
                        ' lining value gets the plain separating zipper.
                        If udtStyle.Lining = 2 Then
                            SewFrontZipperForLining(sBodyText)
                        Else
                            InsertSeparatingZipper(sBodyText)
                        End If
                End Select

        End Select
    End Sub

    '-------------------------------------------------------------------------------------
    'Centered Zipper
    '-------------------------------------------------------------------------------------
    Friend Sub InsertCenteredZipper(ByRef sBodyText As String)
        ' The centered zipper has no garment or closure checks. Only udtStyle.Lining changes its
        ' list.
        giStepCounter += 1
        sStepTitle = "Centered Zipper"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The same zipper-length note opens the centered, invisible and lapped zippers and all
        ' four zipper fly routines. The two separating zipper routines have no note.
        InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)

        ' This list has five items, or seven with Lining 2.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Center the teeth or coil of the zipper over the seamline.", sBodyText)
        AppendListItem("Place the zipper stop over the backstitching at the bottom of the zipper opening and pin the zipper in place.", sBodyText)
        AppendListItem("Attach the zipper foot to the sewing machine.", sBodyText)
        AppendListItem("On the WRONG side of the garment, stitch around the zipper starting from the top right side following the cording line in the zipper tape.", sBodyText)
        AppendListItem("From the right side of the garment, carefully remove the basting thread.", sBodyText)

        ' Lining 2 adds two items about slip stitching the lining around the zipper. The lapped
        ' zipper applies the same rule.
        If udtStyle.Lining = 2 Then
            AppendListItem("After inserting the lining, turn under the raw edges for the zipper opening and press.", sBodyText)
            AppendListItem("Slip stitch the lining around the zipper to secure it.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperCentered.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Invisible Zipper
    '-------------------------------------------------------------------------------------
    Friend Sub InsertInvisibleZipper(ByRef sBodyText As String)
        ' sSeamName is inserted into two list items below. With UClosure 6 on an upper garment,
        ' for example, the first of them reads Finish the raw edges of the LEFT sideseam zipper
        ' seam separately.
        Dim sSeamName As String = ""

        ' Types 6, 8 and 18 read LClosure. All other types read UClosure, and fall back to
        ' BClosure for the center back. If no code matches, sSeamName stays empty and sStepTitle
        ' keeps whatever the previous step left in the module field.
        Select Case giGarmentType
            Case gtPants, gtSkirt, gtPMB06
                ' All three tests read LClosure, so at most one branch can match. A pants or skirt
                ' closure code other than 1, 2 or 6 leaves both sSeamName and the title unset
                ' here.
                If udtStyle.LClosure = 2 Then
                    sSeamName = "center front"
                    sStepTitle = "Invisible Zipper in Center Front Seam"
                ElseIf udtStyle.LClosure = 6 Then
                    sSeamName = "LEFT sideseam"
                    sStepTitle = "Invisible Zipper in LEFT Sideseam"
                ElseIf udtStyle.LClosure = 1 Then
                    sSeamName = "center back"
                    sStepTitle = "Invisible Zipper in Center Back Seam"
                End If

            Case Else
                ' UClosure is tried for 2 and then 6, and BClosure 1 is reached only when UClosure
                ' is neither. A garment with UClosure 2 and BClosure 1 therefore gets the center
                ' front title and seam name.
                If udtStyle.UClosure = 2 Then
                    sSeamName = "center front"
                    sStepTitle = "Invisible Zipper in Center Front Seam"
                ElseIf udtStyle.UClosure = 6 Then
                    sSeamName = "LEFT sideseam"
                    sStepTitle = "Invisible Zipper in LEFT Sideseam"
                ElseIf udtStyle.BClosure = 1 Then
                    sSeamName = "center back"
                    sStepTitle = "Invisible Zipper in Center Back Seam"
                End If
        End Select

        ' The counter is bumped after the title has been chosen and before it is inserted, the
        ' same order as in the other routines.
        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)


        InsertBlankRow(sBodyText)
        ' The invisible zipper writes three labelled lists under one title and one counter bump:
        ' prepare, stitch and finish.
        InsertStepLabel("Prepare the Zipper", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Install the invisible zipper foot onto your machine.", sBodyText)
        AppendListItem("Line up the center marking of the hole in the zipper foot with the sewing machine needle.", sBodyText)
        ' The seam name is joined into the sentence with +. With all-String operands this is plain
        ' concatenation, so an unset sSeamName adds nothing between the two fixed parts.
        AppendListItem("Finish the raw edges of the " + sSeamName + " zipper seam separately.", sBodyText)
        AppendListItem("Position the zipper inbetween the seam raw edges.  Using tailor's chalk, mark several locations along the zipper.", sBodyText)
        AppendListItem("Unzip the zipper and from the WRONG side, iron the zipper coil flat.  Use a low heat setting so as not to melt the zipper.", sBodyText)
        CreateNumberedList(sBodyText)


        InsertStepLabel("Stitch the Zipper", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Pin the RIGHT side of the zipper to the RIGHT side of the fabric.  The back side of the zipper will be facing you.", sBodyText)
        ' The same SetUnitTextPositions arguments are used for both zipper sides, so both top-stop
        ' distances print identically. Change both items together.
        AppendListItem("The coil should be placed along the stitching line with the top stop " + SetUnitTextPositions("3/4", "2") + " below the fabric cut edge.", sBodyText)
        AppendListItem("Stitch with the RIGHT groove of the zipper foot over the coil until the zipper foot touches the zipper slider and back stitch.", sBodyText)
        AppendListItem("Pin the RIGHT side of the other side of the zipper to the RIGHT side of the fabric.  The back side of the zipper will be facing you.", sBodyText)
        AppendListItem("The coil should be placed along the stitching line with the top stop " + SetUnitTextPositions("3/4", "2") + " below the fabric cut edge.", sBodyText)
        ' The second side is stitched with the LEFT groove, where the first used the RIGHT,
        ' because the zipper is turned over for the opposite side.
        AppendListItem("Stitch with the LEFT grove of the zipper foot over the coil until the zipper foot touches the zipper slider and back stitch.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Zipper", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Close the zipper.", sBodyText)
        AppendListItem("Slide the zipper foot to the LEFT such that the needle goes through the outer notch on the zipper foot.", sBodyText)
        AppendListItem("Pull the bottom of the zipper tape out of the way.", sBodyText)
        AppendListItem("Lower the needle by hand about " + SetUnitTextPositions("1/8", "0.3") + " to the LEFT of the last stitch.", sBodyText)
        ' These five finishing items are written for every garment type. The Select below adds the
        ' remaining items and, in each matched branch, the pictures.
        AppendListItem("Lower the foot and stitch for about " + SetUnitTextPositions("2", "5") + " and back stitch.", sBodyText)
        ' Types 5 and 6 finish along the crotch curve or the side seam, chosen by LClosure. Other
        ' types name sSeamName in the text. For types 5 and 6 with an LClosure other than 1, 2 or
        ' 6, no finishing items and no image are added, so the list ends after the fifth item.
        Select Case giGarmentType
            ' gtJumpsuit took its title and seam name from UClosure or BClosure above, but its
            ' finishing text here is chosen by LClosure. For that type, both fields feed this one
            ' step.
            Case gtJumpsuit, gtPants
                Select Case udtStyle.LClosure
                    Case 2
                        AppendListItem("Change to a regular presser foot and stitch the front crotch curve below the zipper tape.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the front crotch curve to the zipper and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Tack the bottom of the zipper tape to the seam allowance only on each side.", sBodyText)
                        ' Each pants-curve branch places the general ZipperInvisiblePants.png
                        ' first and then, after a divider, a center-seam picture from the pants
                        ' SEAMS folder.
                        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperInvisiblePants.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                        InsertImageDivider()
                        ' LWaist 4 selects the yoked illustration, and any other waist selects the
                        ' classic one. The same test is repeated for the center back below.
                        If udtStyle.LWaist = 4 Then
                            sImageName = udtImagePath.GuideSheets + "SEAMS\" + "LOWER\" + "PANTS\" + "CENTERS\" + "INVYokedCF.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        Else
                            sImageName = udtImagePath.GuideSheets + "SEAMS\" + "LOWER\" + "PANTS\" + "CENTERS\" + "INVClassicCF.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        End If

                    Case 1
                        AppendListItem("Change to a regular presser foot and stitch the back crotch curve below the zipper tape.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the back crotch curve to the zipper and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Tack the bottom of the zipper tape to the seam allowance only on each side.", sBodyText)

                        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperInvisiblePants.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                        InsertImageDivider()
                        If udtStyle.LWaist = 4 Then
                            sImageName = udtImagePath.GuideSheets + "SEAMS\" + "LOWER\" + "PANTS\" + "CENTERS\" + "INVYokedCB.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        Else
                            sImageName = udtImagePath.GuideSheets + "SEAMS\" + "LOWER\" + "PANTS\" + "CENTERS\" + "INVClassicCb.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        End If

                    ' A side-seam closure on these types uses the same ZipperInvisible.png as
                    ' other garments and adds no seam-folder picture.
                    Case 6
                        AppendListItem("Change to a regular presser foot and stitch the remainder of the side seam.", sBodyText)
                        AppendListItem("Tack the bottom of the zipper tape to the seam allowance only on each side.", sBodyText)

                        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperInvisible.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            Case Else
                ' For example, UClosure 2 on an upper garment gives Change to a regular presser
                ' foot and stitch the remainder of the center front seam seam.
                AppendListItem("Change to a regular presser foot and stitch the remainder of the " + sSeamName + " seam.", sBodyText)
                AppendListItem("Tack the bottom of the zipper tape to the seam allowance only on each side.", sBodyText)

                sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperInvisible.png"
                PlaceImageWithCaptionAbove(sImageName, "")

        End Select

        ' This single call closes the Finish list for every branch above, so the items appended in
        ' any branch all belong to one numbered list.
        CreateNumberedList(sBodyText)

    End Sub

    '-------------------------------------------------------------------------------------
    'Lapped Zipper
    '-------------------------------------------------------------------------------------
    Friend Sub InsertLappedZipper(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Lapped Zipper"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)


        ' The lapped zipper has no style or garment checks before this note. Only Lining changes
        ' its list.
        InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach the zipper foot to the sewing machine.", sBodyText)
        ' The left seam allowance is worked first, as a single layer, and the right side is basted
        ' and topstitched last. That split is what forms the lap over the zipper.
        AppendListItem("From the WRONG side, fold the garment back and extend the left seam allowance so it is a single layer.", sBodyText)
        AppendListItem("Place the zipper face down with the coil along the seam line and stitch the zipper to the left seam allowance along the stitching guide on the zipper tape from the bottom of the zipper tape to the top.", sBodyText)
        AppendListItem("Turn the zipper face up forming a fold in the left seam allowance.  Bring the fold close to the zipper coil and then stitch close to the fold through all thicknesses from the bottom of the zipper tape to the top.", sBodyText)

        ' The basting distance comes from SetUnitTextPositions and is joined with +. The following
        ' topstitch item depends on this basting line as its guide.
        AppendListItem("Open the seam out flat and baste across the bottom of the zipper and along the right seam allowance " + SetUnitTextPositions("1/2", "1.25") + " from the seam line.", sBodyText)
        AppendListItem("On the right side, top stitch or hand stitch next to the basting stitches.", sBodyText)
        AppendListItem("From the right side of the garment, carefully remove the basting threads.", sBodyText)
        ' This is the same Lining 2 pair as in the centered zipper. The list has seven items, or
        ' nine with Lining 2.
        If udtStyle.Lining = 2 Then
            AppendListItem("After inserting the lining, turn under the raw edges for the zipper opening and press.", sBodyText)
            AppendListItem("Slip stitch the lining around the zipper to secure it.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperLapped.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Separating Zipper
    '-------------------------------------------------------------------------------------
    Friend Sub InsertSeparatingZipper(ByRef sBodyText As String)
        ' Here the zipper's RIGHT side goes against the garment's WRONG side, with the teeth
        ' toward the center. InsertZippers also sends the vest styles here, whatever ZipperType
        ' holds.
        giStepCounter += 1
        sStepTitle = "Separating Zipper"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Finish the raw edges of the zipper seam before inserting the zipper.", sBodyText)
        AppendListItem("Press each seam allowance of the zipper seam to the inside.", sBodyText)
        AppendListItem("Separate the zipper into right and left halves.", sBodyText)
        AppendListItem("Pin each zipper half along the center front seam line with the zipper teeth pointing toward the center.  Place the RIGHT side of the zipper against the WRONG side of the garment.", sBodyText)
        AppendListItem("Attach the zipper foot to the sewing machine.", sBodyText)
        ' Backstitching at both ends of the tape is what sets this version apart from
        ' SewFrontZipperForLining, which backstitches only at the bottom.
        AppendListItem("Stitch along each side of the zipper.  Back stitch at the top and bottom of the zipper tape.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperSeparating.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Front Zipper When Using a Lining
    '-------------------------------------------------------------------------------------
    Friend Sub SewFrontZipperForLining(ByRef sBodyText As String)
        ' InsertZippers calls this for ZipperType 3 when Lining is 2. It has its own title, four
        ' list items and the ZipperSeparatingLining.png picture.
        giStepCounter += 1
        sStepTitle = "Separating Front Zipper"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Separate the zipper into right and left halves.", sBodyText)
        ' The teeth point toward the side seam here, where the plain separating zipper points them
        ' to the center. That change goes with pinning right side to right side.
        AppendListItem("Pin each zipper half along the center seam line with the zipper teeth pointing toward the sideseam.  Place the RIGHT side of the zipper against the RIGHT side of the garment.", sBodyText)
        AppendListItem("Attach the zipper foot to the sewing machine.", sBodyText)
        AppendListItem("Stitch along each side of the zipper only.  Back stitch at the bottom of the zipper tape.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperSeparatingLining.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '-------------------------------------------------------------------------------------
    'Cut on Zipper Fly
    '-------------------------------------------------------------------------------------
    Friend Sub SewZipperFlyCutOn(ByRef sBodyText As String)
        ' This local hides the module-level sGarment, so this routine neither reads nor changes
        ' the value that CleanFinishCenterPlacket stores there.
        Dim sGarment As String = ""

        ' Gender codes 1 and 3 go to the mirrored routine and skip everything below, including the
        ' counter bump here. SewZipperFlyCutOnMen bumps the counter itself, so exactly one step is
        ' counted either way.
        Select Case udtStyle.Gender
            Case 1, 3
                SewZipperFlyCutOnMen(sBodyText)

            Case Else

                ' Pants types 5 and 6 give ZipperFlyPants1.png and the following images. Skirt
                ' types 3, 8 and 18 give ZipperFlySkirt1.png and the following images. Types 4 and
                ' 7, and any unlisted type, leave sGarment empty, so the names become
                ' ZipperFly1.png through ZipperFly3.png.
                Select Case giGarmentType
                    Case gtJumpsuit, gtPants
                        sGarment = "Pants"

                    Case gtDress, gtSkirt, gtPMB06
                        sGarment = "Skirt"

                    Case gtJacket

                    Case gtSheath

                End Select

                ' The counter is bumped after sGarment is chosen. sGarment affects only the
                ' picture names, and nothing has been written to the body yet at this point.
                giStepCounter += 1

                sStepTitle = "Zipper Fly"

                InsertImageDivider()
                InsertStepTitle(sStepTitle, sBodyText)

                InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)

                InsertBlankRow(sBodyText)
                ' The cut-on fly writes four labelled lists under one step: mark, prepare, attach
                ' the zipper to the right fly and attach it to the left fly.
                InsertStepLabel("Mark Zipper Location", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)

                ' The four marking items of this list are the same in all four zipper fly
                ' routines. Keep them matched when editing any one.
                AppendListItem("Place the top stop of the zipper " + SetUnitTextPositions("3/8", "1") + " below the waist seam.", sBodyText)
                AppendListItem("Mark the location of the bottom zipper stop on the left and right front.", sBodyText)
                AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the zipper marking for about " + SetUnitTextPositions("1", "2.5") + ".", sBodyText)
                AppendListItem("Clip to, but not through the reinforcement stitches at the zipper marking.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Prepare Fly Sections", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' The cut-on fly interfaces the cut-on fly section and the fly facing in separate
                ' items. The sewn-on routines interface only the fly facings.
                AppendListItem("Apply interfacing to the cut-on fly section.  If using denim, interfacing may be unnecessary.", sBodyText)
                AppendListItem("Finish the remaining curved raw edge.", sBodyText)
                AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch leaving the long straight edge and top edge open, as shown.", sBodyText)
                AppendListItem("Trim the seam and clip the curves.", sBodyText)
                AppendListItem("Finish the remaining long straight raw edge.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Attach Zipper to Right Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' In this version the zipper goes on the RIGHT fly, with the LEFT edge of the tape
                ' on the fly seam line. SewZipperFlyCutOnMen swaps both sides.
                AppendListItem("Place the closed zipper face down over the RIGHT fly with the bottom tab stop about " + SetUnitTextPositions("1/4", "0.6") + " above the circle marking and the LEFT edge of the zipper tape along the fly seam line, as shown.", sBodyText)
                AppendListItem("Attach the zipper foot to your machine and stitch close to the zipper teeth along the RIGHT side of the zipper tape.", sBodyText)
                AppendListItem("Stitch again " + SetUnitTextPositions("1/4", "0.6") + " from the zipper teeth.", sBodyText)
                AppendListItem("Press the RIGHT fly to the inside.", sBodyText)
                AppendListItem("Top stitch the RIGHT fly in place, as shown being careful not to catch the LEFT side of the zipper tape.", sBodyText)
                CreateNumberedList(sBodyText)

                ' The clip depth is the seam allowance less 0.25, scaled by udtGlobal.dUnits. With
                ' SeamAll 0.625 and dUnits 1 the text reads 0.375. Nothing rounds the product, so
                ' every digit of the Double is printed. A SeamAll below 0.25 prints a negative
                ' depth.
                Dim dValue As Double = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits

                InsertStepLabel("Attach Zipper to Left Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' dValue is joined with &, which turns the Double into text through Visual Basic's
                ' string conversion under the current culture. A culture with a decimal comma
                ' therefore prints 0,375 for the example value.
                AppendListItem("On the LEFT front, clip in " & dValue & " " & udtGlobal.sUnitsAbr & " at the marked zipper location.  The RIGHT front will overlap the LEFT front by " + SetUnitTextPositions("1/4", "0.6") + ".", sBodyText)
                ' The clip item and the press item both print the same dValue, so the clip depth
                ' and the press-under depth always read the same number.
                AppendListItem("Press the LEFT front under " & dValue & " " & udtGlobal.sUnitsAbr & " above the circle marking.", sBodyText)
                AppendListItem("Open the zipper and pin the LEFT front over the zipper tape close the teeth and baste.", sBodyText)
                AppendListItem("Lay the WRONG side of the LEFT front edge over the RIGHT side of the fly with the zipper teeth along the fly seam line.", sBodyText)
                AppendListItem("Stitch the LEFT front to the LEFT fly along the zipper basting.", sBodyText)
                AppendListItem("Pin right and left fronts together along the remaining center front seam below the zipper marking and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
                CreateNumberedList(sBodyText)

                ' Only the fly routines check gbPrintImages. When it is False the instructions
                ' still appear, but without pictures. Image 0 is shared by all garments, and the
                ' next three carry the garment name.
                If gbPrintImages Then
                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFly0.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFly" + sGarment + "1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFly" + sGarment + "2.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    ' The cut-on fly places one shared picture and three garment-specific ones.
                    ' The sewn-on and button flies place four garment-specific pictures after
                    ' their shared one.
                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFly" + sGarment + "3.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
        End Select

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Cut on Zipper Fly for Men's Garments
    '-------------------------------------------------------------------------------------
    Friend Sub SewZipperFlyCutOnMen(ByRef sBodyText As String)

        ' This routine reads no garment type, so every garment with gender 1 or 3 gets the same
        ' text and the same ZipperFlyMen pictures.
        giStepCounter += 1
        sStepTitle = "Zipper Fly"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)

        ' Unlike the women's cut-on fly, this first list has no blank row and no Mark Zipper
        ' Location label before it, so it follows the note directly.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Place the top stop of the zipper " + SetUnitTextPositions("3/8", "1") + " below the waist seam.", sBodyText)
        AppendListItem("Mark the location of the bottom zipper stop on the left and right front.", sBodyText)
        AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the zipper marking for about " + SetUnitTextPositions("1", "2.5") + ".", sBodyText)
        AppendListItem("Clip to, but not through the reinforcement stitches at the zipper marking.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Prepare Fly Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The Prepare Fly Sections list is the same text as in the women's cut-on fly. Only the
        ' zipper and front lists that follow are mirrored.
        AppendListItem("Apply interfacing to the cut-on fly section.  If using denim, interfacing may be unnecessary.", sBodyText)
        AppendListItem("Finish the remaining curved raw edge.", sBodyText)
        AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch leaving the long straight edge and top edge open, as shown.", sBodyText)
        AppendListItem("Trim the seam and clip the curves.", sBodyText)
        AppendListItem("Finish the remaining long straight raw edge.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Zipper to Left Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' This mirrors the women's steps: the zipper goes on the LEFT fly and the LEFT front
        ' overlaps the right. When editing either routine, change the other to match.
        AppendListItem("Place the closed zipper face down over the LEFT fly with the bottom tab stop about " + SetUnitTextPositions("1/4", "0.6") + " above the circle marking and the RIGHT edge of the zipper tape along the fly seam line, as shown.", sBodyText)
        AppendListItem("Attach the zipper foot to your machine and stitch close to the zipper teeth along the LEFT side of the zipper tape.", sBodyText)
        AppendListItem("Stitch again " + SetUnitTextPositions("1/4", "0.6") + " from the zipper teeth.", sBodyText)
        AppendListItem("Press the LEFT fly to the inside.", sBodyText)
        AppendListItem("Top stitch the LEFT fly in place, as shown being careful not to catch the RIGHT side of the zipper tape.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This uses the same clip-depth formula as the women's cut-on fly. Both list items below
        ' print the value unrounded, followed by udtGlobal.sUnitsAbr.
        Dim dValue As Double = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits

        InsertStepLabel("Attach Zipper to Right Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Here sUnitsAbr is joined with +, which binds tighter than &. The unit text and the rest
        ' of the sentence are therefore joined first, then appended to the converted dValue. With
        ' all-String operands the result matches using & throughout.
        AppendListItem("On the RIGHT front, clip in " & dValue & " " & udtGlobal.sUnitsAbr + " at the marked zipper location.  The LEFT front will overlap the RIGHT front by " + SetUnitTextPositions("1/4", "0.6") + ".", sBodyText)
        AppendListItem("Press the RIGHT front under " & dValue & " " & udtGlobal.sUnitsAbr + " above the circle marking.", sBodyText)
        AppendListItem("Open the zipper and pin the RIGHT front over the zipper tape close the teeth and baste.", sBodyText)
        AppendListItem("Lay the WRONG side of the RIGHT front edge over the RIGHT side of the fly with the zipper teeth along the fly seam line.", sBodyText)
        AppendListItem("Stitch the RIGHT front to the RIGHT fly along the zipper basting.", sBodyText)
        AppendListItem("Pin right and left fronts together along the remaining center front seam below the zipper marking and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The men's picture names carry no garment part, so pictures 0 to 3 are the same for pants
        ' and skirts.
        If gbPrintImages Then
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlyMen0.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlyMen1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlyMen2.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlyMen3.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Zipper Fly Standard
    '-------------------------------------------------------------------------------------
    Friend Sub SewZipperFlySewnOn(ByRef sBodyText As String)
        ' As in the cut-on fly, this local hides the module-level sGarment, so the value written
        ' by CleanFinishCenterPlacket is neither read nor changed.
        Dim sGarment As String = ""

        Select Case udtStyle.Gender
            Case 1, 3
                SewZipperFlySewnOnMen(sBodyText)

            Case Else
                ' As with the cut-on fly, types 4 and 7 leave sGarment empty. The images then
                ' become ZipperFlySewnOn1.png through ZipperFlySewnOn4.png.
                Select Case giGarmentType
                    Case gtJumpsuit, gtPants
                        sGarment = "Pants"

                    Case gtDress, gtSkirt, gtPMB06
                        sGarment = "Skirt"

                    Case gtJacket

                    Case gtSheath

                End Select

                giStepCounter += 1

                sStepTitle = "Zipper Fly"

                InsertImageDivider()
                InsertStepTitle(sStepTitle, sBodyText)

                InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)

                ' This routine opens its first list with no blank row or label, unlike the cut-on
                ' fly. Four labelled lists follow, making five lists in all.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Place the top stop of the zipper " + SetUnitTextPositions("3/8", "1") + " below the waist seam.", sBodyText)
                AppendListItem("Mark the location of the bottom zipper stop on the left and right front.", sBodyText)
                AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the zipper marking for about " + SetUnitTextPositions("1", "2.5") + ".", sBodyText)
                AppendListItem("Clip to, but not through the reinforcement stitches at the zipper marking.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Prepare Fly Sections", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' Both fly sections are faced here, one stitched on its long straight edge and the
                ' other on its curved edge. The cut-on fly faces only the separate fly.
                AppendListItem("Apply interfacing to the fly facings.  If using denim, interfacing may be unnecessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the fly facing to the each fly section.", sBodyText)
                AppendListItem("Stitch the long straight edge leaving the curved edge and top edge open on one fly section, as shown.", sBodyText)
                AppendListItem("Trim the seam and turn the fly section right side out and press.", sBodyText)
                AppendListItem("Finish the remaining curved raw edge.", sBodyText)
                AppendListItem("Stitch the curved edge leaving top edge open on the other fly section, as shown.", sBodyText)
                AppendListItem("Trim the seam and turn the fly section right side out and press.", sBodyText)
                AppendListItem("Finish the remaining long straight raw edge.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Attach Right Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' This Attach Right Fly list is the extra step of the sewn-on fly: the fly is a
                ' separate piece and is stitched to the RIGHT front before the zipper is attached
                ' to it.
                AppendListItem("With RIGHT sides together, pin the RIGHT fly to the RIGHT front edge of the garment matching the circle marking on the fly to the marked zipper location on the garment RIGHT front.", sBodyText)
                AppendListItem("Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
                AppendListItem("Stitch from the circle marking to the waistline along the center front seam line.", sBodyText)
                AppendListItem("Clip the RIGHT front and RIGHT fly to the stitching at the circle marking through both thickness.", sBodyText)
                AppendListItem("Trim the seam above the circle marking.", sBodyText)
                AppendListItem("Open out the fly and press the seam allowances toward the fly.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Attach Zipper to Right Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Place the closed zipper face down over the RIGHT fly with the bottom tab stop about " + SetUnitTextPositions("1/4", "0.6") + " above the circle marking and the LEFT edge of the zipper tape along the fly seam line, as shown.", sBodyText)
                AppendListItem("Attach the zipper foot to your machine and stitch close to the zipper teeth along the RIGHT side of the zipper tape.", sBodyText)
                AppendListItem("Stitch again " + SetUnitTextPositions("1/4", "0.6") + " from the zipper teeth.", sBodyText)
                AppendListItem("Press the RIGHT fly to the inside.", sBodyText)
                AppendListItem("Top stitch the RIGHT fly in place, as shown being careful not to catch the LEFT side of the zipper tape.", sBodyText)
                CreateNumberedList(sBodyText)

                ' Keep this formula the same in every fly routine, so the printed clip and press
                ' depths agree across fly types and genders.
                Dim dValue As Double = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits

                InsertStepLabel("Attach Zipper to Left Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' With SeamAll 1 and dUnits 1 the depth prints as 0.75, followed by a space and
                ' sUnitsAbr.
                AppendListItem("On the LEFT front, clip in " & dValue & " " & udtGlobal.sUnitsAbr + " at the marked zipper location.  The RIGHT front will overlap the LEFT front by " + SetUnitTextPositions("1/4", "0.6") + ".", sBodyText)
                AppendListItem("Press the LEFT front under " & dValue & " " & udtGlobal.sUnitsAbr + " above the circle marking.", sBodyText)
                AppendListItem("Open the zipper and pin the LEFT front over the zipper tape close the teeth and baste.", sBodyText)
                AppendListItem("Lay the WRONG side of the LEFT front edge over the RIGHT side of the fly with the zipper teeth along the fly seam line.", sBodyText)
                AppendListItem("Stitch the LEFT front to the LEFT fly along the zipper basting.", sBodyText)
                AppendListItem("Pin right and left fronts together along the remaining center front seam below the zipper marking and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
                CreateNumberedList(sBodyText)

                ' For gtDress, gtSkirt or gtPMB06 the names run ZipperFlySewnOnSkirt1.png to
                ' ZipperFlySewnOnSkirt4.png, after the shared ZipperFlySewnOn0.png.
                If gbPrintImages Then
                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOn0.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOn" + sGarment + "1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOn" + sGarment + "2.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOn" + sGarment + "3.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOn" + sGarment + "4.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
        End Select

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Zipper Fly Sewn On Men
    '-------------------------------------------------------------------------------------
    Friend Sub SewZipperFlySewnOnMen(ByRef sBodyText As String)
        ' SewZipperFlySewnOn calls this for gender 1 and 3. Like the other men's fly routines it
        ' reads no garment type, so its five pictures are the same for every garment.
        giStepCounter += 1
        sStepTitle = "Zipper Fly"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("The zipper length must extend just past the fullest part of the lower body typically the hip depth. Shorten the zipper, if necessary.", sBodyText)

        ' As in SewZipperFlyCutOnMen, the first list follows the note directly, with no blank row
        ' or label.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Place the top stop of the zipper " + SetUnitTextPositions("3/8", "1") + " below the waist seam.", sBodyText)
        AppendListItem("Mark the location of the bottom zipper stop on the left and right front.", sBodyText)
        AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the zipper marking for about " + SetUnitTextPositions("1", "2.5") + ".", sBodyText)
        AppendListItem("Clip to, but not through the reinforcement stitches at the zipper marking.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Prepare Fly Sections", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the fly facings.  If using denim, interfacing may be unnecessary.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the fly facing to the each fly section.", sBodyText)
        AppendListItem("Stitch the long straight edge leaving the curved edge and top edge open on one fly section, as shown.", sBodyText)
        AppendListItem("Trim the seam and turn the fly section right side out and press.", sBodyText)
        AppendListItem("Finish the remaining curved raw edge.", sBodyText)
        AppendListItem("Stitch the curved edge leaving top edge open on the other fly section, as shown.", sBodyText)
        AppendListItem("Trim the seam and turn the fly section right side out and press.", sBodyText)
        AppendListItem("Finish the remaining long straight raw edge.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The men's version attaches the LEFT fly first, where the women's routine attaches the
        ' RIGHT fly.
        InsertStepLabel("Attach Left Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the LEFT fly to the LEFT front edge of the garment matching the circle marking on the fly to the marked zipper location on the garment LEFT front.", sBodyText)
        AppendListItem("Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
        AppendListItem("Stitch from the circle marking to the waistline along the center front seam line.", sBodyText)
        AppendListItem("Clip the LEFT front and LEFT fly to the stitching at the circle marking through both thickness.", sBodyText)
        AppendListItem("Trim the seam above the circle marking.", sBodyText)
        AppendListItem("Open out the fly and press the seam allowances toward the fly.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The zipper then goes on the same LEFT fly that was just attached, with the RIGHT tape
        ' edge on the fly seam line. This mirrors the women's RIGHT-fly steps.
        InsertStepLabel("Attach Zipper to Left Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Place the closed zipper face down over the LEFT fly with the bottom tab stop about " + SetUnitTextPositions("1/4", "0.6") + " above the circle marking and the RIGHT edge of the zipper tape along the fly seam line, as shown.", sBodyText)
        AppendListItem("Attach the zipper foot to your machine and stitch close to the zipper teeth along the LEFT side of the zipper tape.", sBodyText)
        AppendListItem("Stitch again " + SetUnitTextPositions("1/4", "0.6") + " from the zipper teeth.", sBodyText)
        AppendListItem("Press the LEFT fly to the inside.", sBodyText)
        AppendListItem("Top stitch the LEFT fly in place, as shown being careful not to catch the RIGHT side of the zipper tape.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This uses the same clip-depth formula as the other fly routines. SeamAll 0.5 with dUnits
        ' 1 prints 0.25.
        Dim dValue As Double = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits

        InsertStepLabel("Attach Zipper to Right Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("On the RIGHT front, clip " & dValue & " " & udtGlobal.sUnitsAbr + " at the marked zipper location.  The LEFT front will overlap the RIGHT front by " + SetUnitTextPositions("1/4", "0.6") + ".", sBodyText)
        AppendListItem("Press the RIGHT front under " & dValue & " " & udtGlobal.sUnitsAbr + " above the circle marking.", sBodyText)
        AppendListItem("Open the zipper and pin the RIGHT front over the zipper tape close the teeth and baste.", sBodyText)
        AppendListItem("Lay the WRONG side of the RIGHT front edge over the RIGHT side of the fly with the zipper teeth along the fly seam line.", sBodyText)
        AppendListItem("Stitch the RIGHT front to the RIGHT fly along the zipper basting.", sBodyText)
        AppendListItem("Pin right and left fronts together along the remaining center front seam below the zipper marking and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The men's sewn-on pictures are numbered 0 to 4 with no garment part, separated by four
        ' dividers.
        If gbPrintImages Then
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOnMen0.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOnMen1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOnMen2.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOnMen3.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ZipperFlySewnOnMen4.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    '-------------------------------------------------------------------------------------
    'Button Fly
    '-------------------------------------------------------------------------------------
    Friend Sub SewButtonFly(ByRef sBodyText As String)
        ' This is computed before the gender check. The men's branch never uses it, because
        ' SewButtonFlyMen computes its own copy.
        Dim dValue As Double = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits
        ' sGarment only shapes the picture names. It is set after the gender check and stays empty
        ' and unused on the men's path.
        Dim sGarment As String = ""

        ' This branch exits right after delegating. The zipper-fly routines instead rely on the
        ' Select Case ending to skip the women's steps.
        Select Case udtStyle.Gender
            Case 1, 3
                SewButtonFlyMen(sBodyText)
                Exit Sub


            Case Else

                ' Types 4 and 7 leave sGarment empty, so the images become ButtonFly1.png through
                ' ButtonFly4.png.
                Select Case giGarmentType
                    Case gtJumpsuit, gtPants
                        sGarment = "Pants"

                    Case gtDress, gtSkirt, gtPMB06
                        sGarment = "Skirt"

                    Case gtJacket

                    Case gtSheath

                End Select

                ' The counter is bumped only on the women's path. The men's path counts its step
                ' inside SewButtonFlyMen and then exits.
                giStepCounter += 1

                sStepTitle = "Button Fly"

                InsertImageDivider()
                InsertStepTitle(sStepTitle, sBodyText)

                ' The button fly note speaks of the fly opening rather than the zipper length, and
                ' leaves out the shorten-the-zipper advice of the zipper flies.
                InsertNote("The fly opening must extend just past the fullest part of the lower body.", sBodyText)

                InsertBlankRow(sBodyText)
                InsertStepLabel("Mark the Fly Location", sBodyText)
                ' Five labelled lists follow under this one step: mark, prepare the right
                ' buttonhole fly, prepare the left button fly, attach the right and attach the
                ' left.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the fly opening on the left and right front.", sBodyText)
                AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the fly marking for about " + SetUnitTextPositions("1", "2.5") + " on both the left and right front.", sBodyText)
                AppendListItem("Clip just to the reinforcement stitching at the fly marking on both fronts.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Prepare Right Buttonhole Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch the long straight edge leaving the curved edge and top edge open, as shown.", sBodyText)
                AppendListItem("Trim the seam and turn the fly right side out and press.", sBodyText)
                AppendListItem("Finish the remaining curved raw edge.", sBodyText)
                ' The right fly carries the buttonholes and the left fly the buttons, so the right
                ' front overlaps the left. SewButtonFlyMen swaps the two sides.
                AppendListItem("Make the desired number of buttonholes in the right fly.  The number will vary depending upon the height of the fly.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Prepare Left Button Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch leaving the long straight edge and top edge open, as shown.", sBodyText)
                AppendListItem("Trim the seam and clip the curves.", sBodyText)
                AppendListItem("Finish the remaining long straight raw edge.", sBodyText)
                AppendListItem("Mark button locations to match the buttonhole markings.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Attach Right Buttonhole Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' The right front is folded twice, first half the seam allowance and then along
                ' the seam line, before the buttonhole fly is pinned behind it slightly inside the
                ' finished edge.
                AppendListItem("On the RIGHT front, turn under one half of the seam allowance above the fly marking and press.", sBodyText)
                AppendListItem("Turn under again along the center front seam line and press.", sBodyText)
                AppendListItem("Topstitch from the fly marking to the waistline.", sBodyText)
                AppendListItem("Pin the RIGHT side of the RIGHT fly (fly with buttonholes) to the WRONG side of the RIGHT front edge of the garment matching the circle marking on the fly to the marked fly location on the garment RIGNT front.  Pin the fly such that it is about " + SetUnitTextPositions("1/8", "0.3") + " to the inside of the finished center front seam.", sBodyText)

                AppendListItem("Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
                AppendListItem("Topstitch the fly in place as shown.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Attach Left Button Fly", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' The &nbsp; entity keeps the number and its unit on one line when the body text
                ' is shown as HTML. The zipper-fly routines join them with a plain space instead.
                AppendListItem("On the LEFT front, clip in " & dValue & "&nbsp;" & udtGlobal.sUnitsAbr & " at the marked zipper location.  The RIGHT front will overlap the LEFT front by " + SetUnitTextPositions("1/4", "0.6") + ".", sBodyText)
                AppendListItem("Press the LEFT front under " & dValue & "&nbsp;" & udtGlobal.sUnitsAbr & " above the circle marking.", sBodyText)
                AppendListItem("Lay the WRONG side of the LEFT front edge over the RIGHT side of the LEFT fly with the folded edge at center front placed along the fly seam line.", sBodyText)
                AppendListItem("Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
                AppendListItem("Stitch the LEFT front to the LEFT fly, as shown.", sBodyText)
                AppendListItem("Mark the location for the buttons on the LEFT fly and stitch buttons in place.", sBodyText)
                AppendListItem("Pin right and left fronts together along the remaining center front seam below the fly marking and stitch.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Bar tack across the bottom of the fly.", sBodyText)
                CreateNumberedList(sBodyText)

                ' For gtPants the pictures are ButtonFly0.png followed by ButtonFlyPants1.png to
                ' ButtonFlyPants4.png. For gtJacket or gtSheath the four after the first carry no
                ' garment part.
                If gbPrintImages Then
                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFly0.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFly" + sGarment + "1.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFly" + sGarment + "2.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFly" + sGarment + "3.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                    InsertImageDivider()

                    sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFly" + sGarment + "4.png"
                    PlaceImageWithCaptionAbove(sImageName, "")
                End If
        End Select

    End Sub

    '-------------------------------------------------------------------------------------
    'Sew Button Fly for Men's Garments
    '-------------------------------------------------------------------------------------
    Friend Sub SewButtonFlyMen(ByRef sBodyText As String)
        ' This is computed before any text is written. It is used only by the clip and press items
        ' of the last list.
        Dim dValue As Double = (udtSetting.SeamAll - 0.25) * udtGlobal.dUnits

        giStepCounter += 1
        sStepTitle = "Button Fly"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' Here the step label comes before the note with no blank row. The women's version inserts
        ' a blank row first and then the label.
        InsertStepLabel("Mark the Fly Location", sBodyText)

        InsertNote("The fly opening must extend just past the fullest part of the lower body.", sBodyText)

        ' This list belongs under the Mark the Fly Location label written above the note, so the
        ' note sits between that label and its items.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Mark the location for the fly opening on the left and right front.", sBodyText)
        AppendListItem("To reinforce the center front seam, stitch along the seamline above and below the fly marking for about " + SetUnitTextPositions("1", "2.5") + " on both the left and right front.", sBodyText)
        AppendListItem("Clip just to the reinforcement stitching at the fly marking on both fronts.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Prepare Left Buttonhole Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch the long straight edge leaving the curved edge and top edge open, as shown.", sBodyText)
        AppendListItem("Trim the seam and turn the fly right side out and press.", sBodyText)
        AppendListItem("Finish the remaining curved raw edge.", sBodyText)
        ' The men's buttonholes go in the LEFT fly and the buttons on the RIGHT, the mirror of
        ' SewButtonFly.
        AppendListItem("Make the desired number of buttonholes in the left fly.  The number will vary depending upon the height of the fly.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Prepare Right Button Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the fly facing.  If using denim, interfacing may be unnecessary.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the fly facing to the fly and stitch leaving the long straight edge and top edge open, as shown.", sBodyText)
        AppendListItem("Trim the seam and clip the curves.", sBodyText)
        ' The men's right button fly list has six items, one more than the women's left button
        ' fly, because of this turn-right-side-out item.
        AppendListItem("Turn fly right side out and press.", sBodyText)
        AppendListItem("Finish the remaining long straight raw edge.", sBodyText)
        AppendListItem("Mark button locations to match the buttonhole markings.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Left Buttonhole Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("On the LEFT front, turn under one half of the seam allowance above the fly marking and press.", sBodyText)
        AppendListItem("Turn under again along the center front seam line and press.", sBodyText)
        AppendListItem("Topstitch from the fly marking to the waistline.", sBodyText)
        AppendListItem("Pin the RIGHT side of the LEFT fly (fly with buttonholes) to the WRONG side of the LEFT front edge of the garment matching the circle marking on the fly to the marked fly location on the garment LEFT front.  Pin the fly such that it is about " + SetUnitTextPositions("1/8", "0.3") + " to the inside of the finished center front seam.", sBodyText)
        AppendListItem("Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
        AppendListItem("Topstitch the fly in place as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Right Button Fly", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' This is the men's mirror of the button-fly clip: the RIGHT front is clipped and the LEFT
        ' front overlaps it. It uses the same depth formula and the same &nbsp; joining as the
        ' women's version.
        AppendListItem("On the RIGHT front, clip in " & dValue & "&nbsp;" & udtGlobal.sUnitsAbr & " at the marked zipper location.  The LEFT front will overlap the RIGHT front by " + SetUnitTextPositions("1/4", "0.6") + ".", sBodyText)
        AppendListItem("Press the RIGHT front under " & dValue & "&nbsp;" & udtGlobal.sUnitsAbr & " above the circle marking.", sBodyText)
        AppendListItem("Lay the WRONG side of the RIGHT front edge over the RIGHT side of the RIGHT fly with the folded edge at center front placed along the fly seam line.", sBodyText)
        AppendListItem("Trim the fly flush with the raw edge at the waistline, if necessary.", sBodyText)
        AppendListItem("Stitch the RIGHT front to the RIGHT fly, as shown.", sBodyText)
        AppendListItem("Mark the location for the buttons on the RIGHT fly and stitch buttons in place.", sBodyText)
        AppendListItem("Pin right and left fronts together along the remaining center front seam below the fly marking and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Bar tack across the bottom of the fly.", sBodyText)

        ' The last list is closed before the pictures. The men's button fly always places five
        ' pictures when gbPrintImages is True.
        CreateNumberedList(sBodyText)
        If gbPrintImages Then
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFlyMen0.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            ' The men's button fly always uses the Pants images, whatever the garment type.
            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFlyMenPants1.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFlyMenPants2.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFlyMenPants3.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()

            sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "ButtonFlyMenPants4.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    '-------------------------------------------------------------------------------------
    'Clean Finish Closing Opening - Halter, Off Shoulder, Sundress, Strapped
    '-------------------------------------------------------------------------------------
    Friend Sub CleanFinishOpening(ByRef sBodyText As String)
        Dim sStyle As String = "", sNeckline As String = ""

        ' The spaces are removed so the style text can form part of a file name. Garment types 11
        ' and 14 then override it below.
        sStyle = Replace(udtStyleText.UStyle, " ", "")
        ' Garment types other than gtActivewear and gtHistoric keep the space-free UStyle. A Tie
        ' Top, for example, gives FOTieTop.png.
        Select Case giGarmentType
            Case gtActivewear
                ' For type 11 only the Classic style switches to the bodice style text. Dolman
                ' keeps its own name, and any other style becomes Classic.
                If udtStyleText.UStyle = "Classic" Then
                    sStyle = Replace(udtStyleText.BodiceStyle, " ", "")
                ElseIf udtStyleText.UStyle = "Dolman" Then
                    sStyle = "Dolman"
                Else
                    sStyle = "Classic"
                End If

            Case gtHistoric
                ' Type 14 sends the two gown styles to the Dolman image and every other style to
                ' Classic.
                If udtStyleText.UStyle = "Roman Dalmatic" Or udtStyleText.UStyle = "Romanesque Gown" Then
                    sStyle = "Dolman"
                Else
                    sStyle = "Classic"
                End If

        End Select

        ' Only Halter, Sundress and Strapped add a neckline part, giving for example
        ' FOHalterStraightVee.png or FOStrappedScoop.png. A Sundress appends its front neckline
        ' text with the spaces removed. Every other style gives FO<Style>.png.
        Select Case sStyle
            Case "Halter"
                sNeckline = "StraightVee"

            Case "Off Shoulder", "Sundress"
                sNeckline = Replace(udtStyleText.FNeckline, " ", "")

            ' A Strapped style always gets the Scoop part, whatever its front neckline text holds.
            Case "Strapped"
                sNeckline = "Scoop"

            Case Else


        End Select

        ' The counter is bumped only after both name parts are chosen. Nothing above writes to the
        ' body text, so the step still opens with its divider and title.
        giStepCounter += 1
        sStepTitle = "Finish Front Opening"

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' This is the only one-item list in the module. SetListCounter and CreateNumberedList
        ' still wrap it, so it is numbered like the other lists.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish or apply bias binding or decorative serging to finish the center front seam.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The name joins FO, the style and the neckline part with no separator. A Sundress, for
        ' example, gives FOSundress followed by its front neckline text with the spaces removed.
        sImageName = udtImagePath.GuideSheets + "CLOSURES\" + "FO" + sStyle + sNeckline + ".png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

End Module
