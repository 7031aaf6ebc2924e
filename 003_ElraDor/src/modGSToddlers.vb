' Generates toddler guide-sheet sewing steps for center, side, princess and sleeve seams,
' appending each step's text to the caller's sBodyText and placing matching illustrations. Each
' step follows the same sequence: bump giStepCounter, insert an image divider and a title, open a
' list with SetListCounter, add items with AppendListItem, close it with CreateNumberedList, then
' build an image path under udtImagePath.GuideSheets and place it. The branch taken and the path
' segments come from the global style records udtStyle, udtStyleText and udtSetting. Module fields
' hold the title, image names, closure and style text, and each method that runs overwrites them.
' Skirts are routed from the two center seam methods to private helpers.
Imports ElraDor.CSize
Module modGSToddlers
    ''' <summary>
    ''' Holds the path for steps with one illustration. Every method here assigns it just before its
    ''' PlaceImageWithCaptionAbove call.
    ''' </summary>
    Dim sImageName As String = ""
    ''' <summary>
    ''' sImageName1 and sImageName2 are the front and back paths for the two-image steps. They are
    ''' passed together to PlaceImagesTwoWithCaption with the captions Front and Back.
    ''' </summary>
    Dim sImageName1 As String = ""
    Dim sImageName2 As String = ""
    ''' <summary>
    ''' Title text handed to InsertStepTitle for the current step.
    ''' </summary>
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' The same span value is passed to every SetListCounter call in this module.
    ''' </summary>
    ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Set only by the skirt center seam helpers from GetGSLowerClosureAbbr. It becomes the leading
    ''' part of the skirt center seam image file name.
    ''' </summary>
    Dim sClosure As String = ""
    ''' <summary>
    ''' Shared style text. The skirt side-seam and skirt center-seam methods write it. The shirt
    ''' sleeve methods declare a local sStyle of their own, which hides this field inside them.
    ''' </summary>
    Dim sStyle As String = ""

    ''' <summary>
    ''' Writes the center front seam step for toddler upper styles, or hands skirts to
    ''' SewSkirtCenterFrontSeam. A separating zipper (ZipperType 3) gets a fully basted seam. Any
    ''' other value gets a zipper marking, with the seam stitched below the marking and basted above
    ''' it.
    ''' </summary>
    Friend Sub SewToddlerCenterFrontSeam(ByRef sBodyText As String)
        Dim sSeam As String = ""
        Dim sSeamGenderPrefix As String = ""
        Dim sSeamCodePrefix As String = ""
        Dim sStyleType As String = ""

        ' Exits before giStepCounter is touched because SewSkirtCenterFrontSeam increments the
        ' counter itself, so a skirt still counts as one step.
        If udtStyleText.UStyle = "Skirt" Then
            SewSkirtCenterFrontSeam(sBodyText)
            Exit Sub
        End If

        ' The three strings start empty. After this call they are spliced into the image path as
        ' the style-type folder, the code folder and the gender part of the file name.
        GetToddlerCenterSeams(sSeamGenderPrefix, sSeamCodePrefix, sStyleType)

        ' The counter is bumped once per step, before any output for the step is written.
        giStepCounter += 1
        'Print the instructions
        sStepTitle = "Center Front Seam"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' sSeam names both the image folder and the file prefix: SEP for ZipperType 3, and ZIP for
        ' every other value, including zero.
        Select Case udtSetting.ZipperType
            Case 3
                sSeam = "SEP"
            Case Else
                sSeam = "ZIP"
        End Select
        ' The list is opened here and closed by CreateNumberedList below. Both zipper branches
        ' append between these two calls, so their items form one numbered list.
        SetListCounter(True, sColSpan, sBodyText)
        ' This repeats the ZipperType 3 test from the Select above, so the text branch and the
        ' image folder agree on which value means a separating zipper.
        If udtSetting.ZipperType = 3 Then
            AppendListItem("With RIGHT sides together, BASTE the center front seam from the hemline to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.  Seam finishes must allow the seam to be pressed open.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
        Else
            AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.  Seam finishes must allow the seam to be pressed open.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
        End If
        CreateNumberedList(sBodyText)
        ' Worked example: ZipperType 3 with sStyleType A, sSeamCodePrefix B and gender prefix G
        ' gives GuideSheets & SEAMS\CENTERS\A\B\UNFITTED\SEP\SEPGCF.png. The same inputs with
        ' ZipperType 1 give the same path with ZIP in place of SEP.
        sImageName = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sStyleType & "\" & sSeamCodePrefix & "\UNFITTED\" & sSeam & "\" & sSeam & sSeamGenderPrefix & "CF.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub

    ''' <summary>
    ''' Back counterpart of SewToddlerCenterFrontSeam. It uses the same ZipperType split and the
    ''' same path pattern, ending in CB.png instead of CF.png. Skirts are routed to
    ''' SewSkirtCenterBackSeam.
    ''' </summary>
    Friend Sub SewToddlerCenterBackSeam(ByRef sBodyText As String)
        Dim sSeam As String = ""
        Dim sSeamGenderPrefix As String = ""
        Dim sSeamCodePrefix As String = ""
        Dim sStyleType As String = ""

        ' As in the front seam, returning here leaves the step count to the skirt helper.
        If udtStyleText.UStyle = "Skirt" Then
            SewSkirtCenterBackSeam(sBodyText)
            Exit Sub
        End If

        GetToddlerCenterSeams(sSeamGenderPrefix, sSeamCodePrefix, sStyleType)

        giStepCounter += 1
        sStepTitle = "Center Back Seam"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        Select Case udtSetting.ZipperType
            Case 3
                sSeam = "SEP"
            Case Else
                sSeam = "ZIP"
        End Select

        SetListCounter(True, sColSpan, sBodyText)
        If udtSetting.ZipperType = 3 Then
            AppendListItem("With RIGHT sides together, BASTE the center back seam from the hemline to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.  Seam finishes must allow the seam to be pressed open.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
        Else
            AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.  Seam finishes must allow the seam to be pressed open.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
        End If
        CreateNumberedList(sBodyText)
        ' Only the suffix differs from the front path, so a front and back pair for the same style
        ' share every folder.
        sImageName = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sStyleType & "\" & sSeamCodePrefix & "\UNFITTED\" & sSeam & "\" & sSeam & sSeamGenderPrefix & "CB.png"
        PlaceImageWithCaptionAbove(sImageName)

    End Sub

    ''' <summary>
    ''' Writes one combined step for the front and back center seams of one-piece styles with a
    ''' crotch, then places front and back images side by side. UClosure decides which seam carries
    ''' the opening: 2 puts a zipper in front, 1 a zipper in back, 3 a button placket in front, 100
    ''' a button placket in back, and any other value gives neither.
    ''' </summary>
    Friend Sub SewToddlerCenterSeams(ByRef sBodyText As String)
        Dim sPantCrotch As String = ""

        'Print the instructions
        giStepCounter += 1
        sStepTitle = "Center Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Sew the pant center seam
        If gbSmallPatterns Then DollsConstructionNotes("Center Seams", sBodyText)
        ' Small patterns get the doll notes just before this Select, between the title and the
        ' list. In each branch the seam with the opening comes first, stitched only to the zipper
        ' marking or placket. The closed seam follows, stitched from crotch point to neckline.
        Select Case udtStyle.UClosure
            Case 2
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                AppendListItem("Press the center front seam open.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the neckline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                CreateNumberedList(sBodyText)
            Case 1
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                AppendListItem("Press the center back seam open.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the neckline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                CreateNumberedList(sBodyText)
            Case 3
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the FRONT together at the center front seam.", sBodyText)
                AppendListItem("Stitch along the seamline from the crotch point to the bottom of the button placket.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the neckline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                CreateNumberedList(sBodyText)
            Case 100
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the BACK together at the center back seam.", sBodyText)
                AppendListItem("Stitch along the seamline from the crotch point to the bottom of the button placket.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the neckline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the neckline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the neckline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' Playsuit images use the Straight crotch variant. Every other style, including Jumpsuit
        ' and Sleeper, uses Classic.
        Select Case udtStyleText.UStyle
            Case "Playsuit"
                sPantCrotch = "Straight"
            Case Else
                sPantCrotch = "Classic"
        End Select

        ' Uses the same UClosure cases as the instruction Select above, so a new closure code
        ' needs a case in both. The folder and prefix are ZIP for a zipper seam, SNG for a placket
        ' seam and NC for a closed seam. Example: UClosure 1 on a Playsuit gives a front image of
        ' NC\NCStraightCF.png and a back image of ZIP\ZIPStraightCB.png.
        Select Case udtStyle.UClosure
            Case 2
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\ZIP\ZIP" & sPantCrotch & "CF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\NC\NC" & sPantCrotch & "CB.png"
            Case 1
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\NC\NC" & sPantCrotch & "CF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\ZIP\ZIP" & sPantCrotch & "CB.png"
            Case 3
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\SNG\SNG" & sPantCrotch & "CF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\NC\NC" & sPantCrotch & "CB.png"
            Case 100
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\NC\NC" & sPantCrotch & "CF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\SNG\SNG" & sPantCrotch & "CB.png"

            Case Else
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\NC\NC" & sPantCrotch & "CF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\NOWAISTLINE\UNFITTED\NC\NC" & sPantCrotch & "CB.png"
        End Select
        ' The front path goes in the first slot and the back path in the second, in the same order
        ' as the Front and Back captions.
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
    End Sub

    ''' <summary>
    ''' Writes the center seam step for toddler pants. A zipper is described only when LWaist is 2.
    ''' In that case UClosure 2 puts it in the front seam, and any other UClosure value puts it in
    ''' the back seam. Every other LWaist gets two plain seams stitched from crotch point to
    ''' waistline.
    ''' </summary>
    Friend Sub SewToddlerPantCenterSeams(ByRef sBodyText As String)
        'Print the instructions
        giStepCounter += 1
        sStepTitle = "Center Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        'Sew the pant center seam
        If gbSmallPatterns Then DollsConstructionNotes("Center Seams", sBodyText)
        ' Because the Select is nested, UClosure is ignored unless LWaist is 2.
        Select Case udtStyle.LWaist
            Case 2
                Select Case udtStyle.UClosure
                    Case 2
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the fronts together at center front seam, stitch along the seamline to the zipper marking, and then baste the seam line from the zipper marking to the neckline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve to the zipper marking and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the waistline.", sBodyText)
                        AppendListItem("Stitch along the seamline from the crotch point to the waistline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center back seam.", sBodyText)
                        CreateNumberedList(sBodyText)

                    Case Else
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the backs together at center back seam, stitch along the seamline to the zipper marking, and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve to the zipper marking and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Press the center back seam open.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the waistline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center front seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select

            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the waistline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the center front seam.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the waistline.", sBodyText)
                AppendListItem("Reinforce stitch the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' The image choice follows the same LWaist and UClosure split as the text. Example: LWaist
        ' 2 with UClosure 0 falls to the inner Case Else, giving NCClassicCF.png for the front and
        ' ZIPClassicCB.png for the back. LWaist 1 gives the two NCCasing images whatever UClosure
        ' holds.
        Select Case udtStyle.LWaist
            Case 2
                Select Case udtStyle.UClosure
                    Case 2
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\ZIPClassicCF.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCClassicCB.png"

                    Case Else
                        sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCClassicCF.png"
                        sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\ZIPClassicCB.png"
                End Select
            Case Else
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCCasingCF.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NCCasingCB.png"
        End Select
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
    End Sub

    ''' <summary>
    ''' Writes the skirt side-seam step and picks an illustration by skirt style and garment type.
    ''' </summary>
    Friend Sub SewToddlerSkirtSideseams(ByRef sBodyText As String)
        ' Fetched before the branch below, even though only the non-yoked, non-infant path reads
        ' it. The value also stays in the shared sStyle field afterwards.
        sStyle = GetGSSkirtName()
        'Print the instructions
        giStepCounter += 1
        sStepTitle = "Sew Skirt Sideseams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Doll notes are keyed by the text WTD Skirt Sideseams and are only added when
        ' gbSmallPatterns is set.
        If gbSmallPatterns Then DollsConstructionNotes("WTD Skirt Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin front and back at sideseams matching marking symbols and hiplines.", sBodyText)
        AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
        AppendListItem("Apply desired seam finish.", sBodyText)
        AppendListItem("Press sideseams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Yoked skirts are checked first, so a yoked infant skirt gets the yoke image rather than
        ' the casing one. Example: an LYoke value of Y gives NCYokedYSideseams.png.
        If udtStyleText.LStyle = "Yoked" Then
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\NCYoked" & udtStyleText.LYoke & "Sideseams.png"
        Else
            ' Non-yoked infant garments always get the casing image. Other garment types build the
            ' file name from the skirt name; for example, a skirt name of S gives
            ' NCSSideseams.png.
            Select Case giGarmentType
                Case gtInfants
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\NCCasingSideseams.png"
                Case Else
                    sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\NC" & sStyle & "Sideseams.png"
            End Select
        End If
        PlaceImageWithCaptionAbove(sImageName)
    End Sub

    ''' <summary>
    ''' Writes the side-seam step for one-piece styles. The title, the instruction lists and the
    ''' image all depend on UStyle, and sleeve finishing steps may follow.
    ''' </summary>
    Friend Sub SewToddlerJumpsuitSideseams(ByRef sBodyText As String)
        'Print the instructions
        giStepCounter += 1
        ' Jumpsuit, Sleeper and Playsuit share one title. Crawler and Leotard titles include the
        ' shoulders because their lists stitch the shoulder seams in this same step.
        Select Case udtStyleText.UStyle
            Case "Jumpsuit", "Sleeper", "Playsuit"
                sStepTitle = "Sew Sideseams and Inseam"
            Case "Crawler"
                sStepTitle = "Sew Shoulder and Sideseams"
            Case "Leotard"
                sStepTitle = "Sew Shoulder, Side, and Crotch Seams"
        End Select

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("WTD Pant Sideseams", sBodyText)

        ' Sleeper, Playsuit and Jumpsuit split the step into labelled Sew Sideseams and Sew Inseam
        ' parts, each with its own numbered list opened and closed in turn. Crawler and Leotard
        ' use a single list.
        Select Case udtStyleText.UStyle
            Case "Crawler"  'Sew Shoulder and sidesleeve seams
                ' With gbShirtSleeve set, the side seam runs through the sleeve underarm to the
                ' sleeve hem. Without it, the shoulders are stitched first and the side seam stops
                ' at the armhole.
                Select Case gbShirtSleeve
                    Case True
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                        AppendListItem("Stitch along the seamline from the leg opening to the sleeve hem.", sBodyText)
                        AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                        AppendListItem("Press sideseams.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Case Else
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the shoulder seams.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch along the sideseams along the seamline from the leg opening to armhole.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press shoulder seams and sideseams.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select
            Case "Leotard"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the shoulder seams.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch along the sideseams along the seamline from the leg opening to armhole.", sBodyText)
                AppendListItem("Stitch leotard crotch seam.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press shoulder seams and sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
            ' The Sleeper and Playsuit text is identical; the two differ only in the image chosen
            ' below.
            Case "Sleeper"  'Has jumper shoulder and continuous sideseam/inseams
                InsertStepLabel("Sew Sideseams", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                AppendListItem("Stitch along the seamline from the pants hemline to the sleeve hem.", sBodyText)
                AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                AppendListItem("Press sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Sew Inseam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Playsuit"  'Has jumper shoulder and continuous sideseam/inseams
                InsertStepLabel("Sew Sideseams", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                AppendListItem("Stitch along the seamline from the pants hemline to the sleeve hem.", sBodyText)
                AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                AppendListItem("Press sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Sew Inseam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Jumpsuit"
                ' The two Jumpsuit branches differ only in whether the side seam continues through
                ' the sleeve underarm to the sleeve hem. The inseam list is the same in both.
                Select Case gbShirtSleeve
                    Case False
                        InsertStepLabel("Sew Sideseams", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at sideseams matching marking symbols.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hem to the armhole.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press sideseams.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Sew Inseam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                        AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Case True
                        InsertStepLabel("Sew Sideseams", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                        AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                        AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                        AppendListItem("Press sideseams.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Sew Inseam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                        AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select
        End Select

        ' Each image is placed before any sleeve steps, so whatever the sleeve calls write follows
        ' this picture.
        Select Case udtStyleText.UStyle
            Case "Leotard"
                sImageName = udtImagePath.GuideSheets & "LEOTARDS\SIDE\SIDEClassic.png"
                PlaceImageWithCaptionAbove(sImageName)

                ' Sleeve follow-ups run in a fixed order: hem shaping when SleeveCuff is 0, then a
                ' placket when SleeveCuff or SleevePlacket is above 0, then cuffs when SleeveCuff
                ' is above 0. Example: SleeveCuff 0 with SleevePlacket 1 gives hem shape then
                ' placket. SleeveCuff 2 gives placket then cuffs. Both at 0 gives hem shape only.
                If gbShirtSleeve Then
                    If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                    If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                    If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                End If

            Case "Sleeper"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\JUMPSUIT\NOWAISTLINE\UNFITTED\NCRaglan.png"
                PlaceImageWithCaptionAbove(sImageName)

                ' Sleeper runs the same sleeve follow-ups without checking gbShirtSleeve, unlike
                ' Leotard and Jumpsuit.
                If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)

            Case "Jumpsuit"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\JUMPSUIT\NOWAISTLINE\UNFITTED\NCClassic.png"
                PlaceImageWithCaptionAbove(sImageName)

                If gbShirtSleeve Then
                    If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                    If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                    If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                End If

            ' Crawler and Playsuit place only their image; no sleeve steps are added for them
            ' here.
            Case "Crawler"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\JUMPSUIT\NOWAISTLINE\UNFITTED\NCInfantCrawler.png"
                PlaceImageWithCaptionAbove(sImageName)

            Case "Playsuit"
                sImageName = udtImagePath.GuideSheets & "SEAMS\SIDE\JUMPSUIT\NOWAISTLINE\UNFITTED\NCSundressStraight.png"
                PlaceImageWithCaptionAbove(sImageName)

        End Select
    End Sub

    ''' <summary>
    ''' Skirt version of the center front seam, called only from SewToddlerCenterFrontSeam when
    ''' UStyle is Skirt. It counts its own step and shows a zipper only when LClosure is 2. The
    ''' image is picked from the closure abbreviation plus either the yoke or the hem sweep style.
    ''' </summary>
    Private Sub SewSkirtCenterFrontSeam(ByRef sBodyText As String)
        'Print the instructions
        giStepCounter += 1
        sStepTitle = "Center Front Seam"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' HemlineSweep 2 selects the Flared image set, and every other value uses Classic. The
        ' result is written to the shared sStyle field.
        If udtStyle.HemlineSweep = 2 Then
            sStyle = "Flared"
        Else
            sStyle = "Classic"
        End If
        sClosure = GetGSLowerClosureAbbr()

        ' LClosure 2 is the front-zipper code here. In the back helper, LClosure 1 gives the back
        ' zipper, matching the UClosure meanings used for one-piece center seams.
        Select Case udtStyle.LClosure
            Case 2
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                AppendListItem("Press the center front seam open.", sBodyText)
                CreateNumberedList(sBodyText)

            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center front seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' Example: closure abbreviation C with HemlineSweep 2 gives CFlaredCFSeam.png. A Yoked
        ' skirt ignores the sweep, and its file name is C, then Yoked, then the LYoke value, then
        ' CFSeam.png.
        If udtStyleText.LStyle = "Yoked" Then
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "Yoked" & udtStyleText.LYoke & "CFSeam.png"
        Else
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & sStyle & "CFSeam.png"
        End If
        PlaceImageWithCaptionAbove(sImageName)

    End Sub

    ''' <summary>
    ''' Back counterpart of SewSkirtCenterBackSeam's front twin, called from
    ''' SewToddlerCenterBackSeam for skirts. The zipper text appears only for LClosure 1, and the
    ''' image name ends in CBSeam.png.
    ''' </summary>
    Private Sub SewSkirtCenterBackSeam(ByRef sBodyText As String)
        'Print the instructions
        giStepCounter += 1
        sStepTitle = "Center Back Seam"
        ' Style and closure are resolved before the divider and title here, the reverse of the
        ' front helper. These fields are private to this module, so the order relative to those
        ' calls does not change the output.
        If udtStyle.HemlineSweep = 2 Then
            sStyle = "Flared"
        Else
            sStyle = "Classic"
        End If
        sClosure = GetGSLowerClosureAbbr()

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyle.LClosure
            Case 1
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the zipper marking and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                AppendListItem("Press the center back seam open.", sBodyText)
                CreateNumberedList(sBodyText)

            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        If udtStyleText.LStyle = "Yoked" Then
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "Yoked" & udtStyleText.LYoke & "CBSeam.png"
        Else
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & sStyle & "CBSeam.png"
        End If

        PlaceImageWithCaptionAbove(sImageName)

    End Sub

    ''' <summary>
    ''' Writes the panel or gored seam step. LStyle Panel gives princess panel seams and the Panel
    ''' image. Every other LStyle gives gore seams and the WaistUnfittedGores8 image.
    ''' </summary>
    Friend Sub SewToddlerPrincessSeams(ByRef sBodyText As String)

        'Print the instructions
        giStepCounter += 1
        ' The divider is inserted before the branch so both variants get one. Each branch then
        ' sets and inserts its own title.
        InsertImageDivider()

        If udtStyleText.LStyle = "Panel" Then
            sStepTitle = "Sew Panel Seams"
            InsertStepTitle(sStepTitle, sBodyText)

            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, pin the front to the side front along the princess seam matching the marking symbols.", sBodyText)
            AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the back to the side back along the princess seam matching the marking symbols.", sBodyText)
            AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
            AppendListItem("Apply desired seam finishes.", sBodyText)
            AppendListItem("Press the princess seams flat.", sBodyText)
            CreateNumberedList(sBodyText)

            sImageName = udtImagePath.GuideSheets & "DARTS\SKIRT\Panel.png"
            PlaceImageWithCaptionAbove(sImageName)

        Else
            'Print the instructions
            sStepTitle = "Sew Gored Skirt Seams"
            InsertStepTitle(sStepTitle, sBodyText)

            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, pin the front to the side front along the gore seam matching the marking symbols.", sBodyText)
            AppendListItem("Stitch along the seam line from the hem to the top of the gore seam.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the back to the side back along the gore seam matching the marking symbols.", sBodyText)
            AppendListItem("Stitch along the seam line from the hem to the top of the gore seam.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the gore seams flat.", sBodyText)
            CreateNumberedList(sBodyText)

            sImageName = udtImagePath.GuideSheets & "DARTS\SKIRT\WaistUnfittedGores8.png"
            PlaceImageWithCaptionAbove(sImageName)
        End If

    End Sub

    ''' <summary>
    ''' Writes the set-in sleeve step, places the sleeve pictures, and then calls
    ''' SewShirtSleeveSideSeams with the same body text.
    ''' </summary>
    Friend Sub SewToddlerShirtSleeveSeam(ByRef sBodyText As String)
        ' This local sStyle hides the module field, so the style passed to ShirtSleevePics never
        ' changes the shared value used by the skirt methods.
        Dim sStyle As String = GetGSShirtSleeveStyle()

        'Print the instructions
        giStepCounter += 1
        ' The title is the sleeve style text followed by Sleeve; for example, a SleeveStyle of
        ' Raglan gives Raglan Sleeve.
        sStepTitle = udtStyleText.SleeveStyle & " Sleeve"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Open out the shoulder seams, and with RIGHT sides together, stitch the sleeve to the garment front and back armhole matching the marking symbols and shoulder notch.", sBodyText)
        AppendListItem("Trim and clip the seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press seams toward sleeve.", sBodyText)
        CreateNumberedList(sBodyText)

        ShirtSleevePics(sStyle)
        ' The side-seam text that follows in this chain comes from SewShirtSleeveSideSeams, not
        ' from SewToddlerShirtSleeveSideSeams below.
        SewShirtSleeveSideSeams(sBodyText)
    End Sub

    ''' <summary>
    ''' Writes one numbered list for the side and underarm seams, with middle items that depend on
    ''' the sleeve style string, then places the matching image.
    ''' </summary>
    Friend Sub SewToddlerShirtSleeveSideSeams(ByRef sBodyText As String)
        Dim sStyle As String = GetGSStyleForShirtSleeve()
        ' Common folder for the non-leotard images; only the file name part varies.
        Dim sPHCode As String = udtImagePath.GuideSheets & "SEAMS\SIDE\JUMPSUIT\NOWAISTLINE\UNFITTED\"

        giStepCounter += 1
        sStepTitle = "Sew Side and Underarm Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The list is opened before the Select, so the style-specific items and the two shared
        ' items after it form one numbered list.
        SetListCounter(True, sColSpan, sBodyText)

        ' The text is keyed on the style string from GetGSStyleForShirtSleeve, while the image
        ' below is keyed on UStyle, so the two choices are made independently.
        Select Case sStyle
            Case "JumpsuitClassic", "JumpsuitOversized"
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the pant hem to the sleeve hem.", sBodyText)
                AppendListItem("Stitch the front to the back along the pant inseams.", sBodyText)
            Case "Leotard"
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the leg opening to the sleeve hem.", sBodyText)
                AppendListItem("Stitch the crotch seam.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at side/sleeve underarm seams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the bodice hem to the sleeve hem.", sBodyText)
        End Select

        AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
        AppendListItem("Press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Example: a style string of JumpsuitClassic gives
        ' UNFITTED\NCJumpsuitClassicSideUnderarmSeams.png. A Leotard UStyle always uses the fixed
        ' ClassicSideUnderarm image under LEOTARDS\SIDE.
        Select Case udtStyleText.UStyle
            Case "Leotard"  'Has jumper shoulder and continuous sideseam/inseams
                If udtStyle.CrotchPanel Then sStyle = "Panel"
                sImageName = udtImagePath.GuideSheets & "LEOTARDS\SIDE\ClassicSideUnderarm.png"
            Case Else
                sImageName = sPHCode & "NC" & sStyle & "SideUnderarmSeams.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName)

    End Sub

End Module
