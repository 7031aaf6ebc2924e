' Builds the seam-sewing steps of a doll guide sheet. Each Friend Sub appends one numbered step to
' the caller's sBodyText, choosing the instruction text and the step images from the current
' selections in udtStyle, udtStyleText, udtSetting and giGarmentType. Every step runs in the same
' order: raise giStepCounter, insert a divider and the title, write labelled numbered lists
' (SetListCounter, AppendListItem, CreateNumberedList), then place one to three images whose file
' names are built from abbreviation strings. Those abbreviations are module fields shared by all
' the subs, so each sub resets or reassigns the ones it reads before it builds a name.
Imports ElraDor.modGuideSheets
Imports ElraDor.modStructures
Imports ElraDor.modGlobals
Imports ElraDor.modSettings
Imports ElraDor.modUtilties
Imports ElraDor.modGSHTML
Imports ElraDor.modGSSeamsImages
Imports ElraDor.modGSSleeves
Imports ElraDor.modGSSleeveCuffs
Imports ElraDor.modGSUpperStyles
Imports ElraDor.modGSFunctions
Imports ElraDor.modGSSkirtStyles
Imports ElraDor.modGSPantStyles
Imports ElraDor.modGSPantSeams
Imports ElraDor.modGSDollsNumToCut

''' <summary>
''' The fields below are shared by every sub in the module. A sub that reads one without assigning
''' it first gets whatever value the most recent sub left there.
''' </summary>
Module modGSDollSeams

    'GLOBAL VARIABLES
    Dim sImageName As String = ""
    ''' <summary>
    ''' sImageName1 to sImageName3 hold the paths for a two- or three-image row. Each is reassigned
    ''' immediately before every PlaceImages call that uses it, so a path from an earlier step never
    ''' reaches a later row.
    ''' </summary>
    Dim sImageName1 As String = ""
    Dim sImageName2 As String = ""
    Dim sImageName3 As String = ""
    Dim sStepTitle As String = ""
    ''' <summary>
    ''' This column span is passed to every SetListCounter call in the module, so every list written
    ''' by these steps gets the same span value.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' sStyle and sClosure are the style name and closure prefix used by the skirt seam subs. Each
    ''' skirt sub assigns them before it builds its image names.
    ''' </summary>
    Dim sStyle As String = ""
    ''' <summary>
    ''' These are the front and back style, closure and neck abbreviations for the upper and
    ''' jumpsuit center seams. They are joined into names such as closure &amp; style &amp; neck
    ''' &amp; "CF.png", so an empty neck simply drops out of the file name.
    ''' </summary>
    Dim sFStyle As String = ""
    Dim sBStyle As String = ""
    Dim sClosure As String = ""
    Dim sFClosure As String = ""
    Dim sBClosure As String = ""
    Dim sFNeck As String = ""
    Dim sBNeck As String = ""
    ''' <summary>
    ''' sWaistFit and sGarment become folder names in the center-seam image paths under
    ''' SEAMS\CENTERS.
    ''' </summary>
    Dim sWaistFit As String = ""
    Dim sGarment As String = ""
    ''' <summary>
    ''' SewWTDJumpsuitCenterSeams builds its image folders in these module fields.
    ''' SewWTDUpperCenterSeams declares locals with the same names, which hide these fields, so its
    ''' paths are never stored here.
    ''' </summary>
    Dim sFImagePath As String = ""
    Dim sBImagePath As String = ""

    '***************************************** DOLL GUIDE SHEET SEAM INSTRUCTIONS *****************************************
    '**********************************************************************************************************************
    ' Sequence in This Module
    '   SewWTDUpperCenterSeams()
    '   SewWTDJumpsuitCenterSeams()
    '   SewWTDSkirtCenterFrontSeam()
    '   SewWTDSkirtCenterBackSeam()
    '   SewWTDSideSeams()
    '   SewWTDSkirtSideseams()
    '   SewWTDPantCenterSeams()
    '   SewWTDPantSideClosuresSideseams()
    '   SewWTDJumpsuitSideseams()
    '   WTDCleanFinishCenterPlacket()
    '   Place instructions and images for each step into the body string of text
    '   giStepCounter is incremented by 1 in EACH subroutine
    '**********************************************************************************************************************

    '**************************************** UPPER GARMENT (GT=1) CENTER SEAMS ****************************************
    Friend Sub SewWTDUpperCenterSeams(ByRef sBodyText As String)

        ' Adds the center-seam step for an upper garment. Instructions are written only for a
        ' front zipper (UClosure 2) or a back zipper (UClosure 1); every closure gets a pair of
        ' images. These locals hide the module fields of the same names.
        Dim sFImagePath As String = ""
        Dim sBImagePath As String = ""
        Dim sBodyLength As String = ""

        ' The neck parts are cleared first because only some styles set them below. Without this
        ' reset, a Halter's StraightVee from an earlier call would carry into the next garment's
        ' image names.
        sFNeck = ""
        sBNeck = ""

        'Is there a center seam in the garment = Classic, Straight, Crop Top      
        sFStyle = GetGSUpperCenterSeamsStyle()
        ' The getters supply the default abbreviations. The style Select and the closure checks
        ' below overwrite some of them, so a getter value survives only for styles and closure
        ' codes those checks do not list.
        sBStyle = GetGSBackStyle()
        sGarment = GetGSSideseamsGarmentType()
        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        ' Waist fit is fixed to Unfitted here, while the jumpsuit sub asks GetGSWaistFit. As a
        ' result, every upper-garment center image is taken from an Unfitted folder.
        sWaistFit = "Unfitted"
        ' The bodice length is read for every garment but is used only in the non-Sheath image
        ' path.
        sBodyLength = GetGSCenterSeamsBodiceLength()

        'Set the style and neck abbreviations for the images
        'Bodice style and neck abbreviations
        Select Case udtStyleText.UStyle
            ' Shirt-like styles share the Classic images and crop styles share the CropTop images.
            ' Sundress, Halter and Strapped keep the getter's style and only add a neck part; for
            ' example, Halter gives a front neck of StraightVee and a back neck of Straight.
            Case "Ballerina", "Crossover", "Dress Shirt", "Casual Shirt", "Oversized Shirt", "Caftan"
                sFStyle = "Classic"
                sBStyle = "Classic"
            Case "Crop Top", "Cropped"
                sFStyle = "CropTop"
                sBStyle = "CropTop"
            Case "Sundress"
                sFNeck = "Straight"
                sBNeck = "Straight"
            Case "Halter"
                sFNeck = "StraightVee"
                sBNeck = "Straight"
            Case "Strapped"
                ' Strapped sets only the front neck, so the back neck stays empty from the reset
                ' at the top.
                sFNeck = "Scooped"
        End Select

        ' UClosure 2 puts the zipper at center front and 1 at center back, each with NC on the
        ' other side. Codes 3 and 4 both give a single front closure (SNG) with a plain back. Any
        ' other code keeps the closure abbreviations returned by the getters.
        If udtStyle.UClosure = 2 Then
            sFClosure = "ZIP"
            sBClosure = "NC"
        ElseIf udtStyle.UClosure = 1 Then
            sBClosure = "ZIP"
            sFClosure = "NC"
            ' Only this back-zipper branch assigns gbGSFCenterSeam. The sub never clears it, so
            ' for other closures the flag keeps whatever value it already had.
            gbGSFCenterSeam = True
        ElseIf udtStyle.UClosure = 3 Or udtStyle.UClosure = 4 Then
            sFClosure = "SNG"
            sBClosure = "NC"
        End If

        ' The step counter rises once per call, no matter how many labelled lists or images the
        ' step holds.
        giStepCounter += 1
        sStepTitle = "Center Seams"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        ' Only the two zipper closures get written instructions. For any other code the step holds
        ' just the title and the Front/Back image pair.
        If udtStyle.UClosure = 2 Then
            InsertStepLabel("Center Front  Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the hemline to the zipper marking.", sBodyText)
            AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
            CreateNumberedList(sBodyText)
        ElseIf udtStyle.UClosure = 1 Then
            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the hemline to the zipper marking.", sBodyText)
            AppendListItem("Baste the seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        'Image paths change based on the garment
        Select Case sGarment
            ' Sheath images are not split by bodice length, so this path leaves out that folder.
            ' For example, a Sheath with a front zipper resolves to GuideSheets &
            ' SEAMS\CENTERS\Sheath\Unfitted\ZIP\.
            Case "Sheath"
                sFImagePath = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sWaistFit & "\" & sFClosure & "\"
                sBImagePath = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sWaistFit & "\" & sBClosure & "\"
            ' Every other garment inserts the bodice-length folder between the garment and the
            ' waist fit, giving garment\length\Unfitted\closure\.
            Case Else
                'Images are based on the length of the bodice
                sFImagePath = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodyLength & "\" & sWaistFit & "\" & sFClosure & "\"
                sBImagePath = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodyLength & "\" & sWaistFit & "\" & sBClosure & "\"
        End Select

        ' The image choice keys on the numeric closure code, not on the abbreviations. For
        ' UClosure 1, both images come from the back folder: the placket name leaves out the neck
        ' (CP & style & CB.png), while the zipper name includes it.
        Select Case udtStyle.UClosure
            Case 1 'center back closure
                sImageName1 = sBImagePath & "CP" & sBStyle & "CB.png"
                sImageName2 = sBImagePath & "ZIP" & sBStyle & sBNeck & "CB.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Back Placket", "Back Zipper")
            Case 2 'center front closure
                sImageName1 = sFImagePath & "ZIP" & sFStyle & sFNeck & "CF.png"
                sImageName2 = sFImagePath & "CP" & sFStyle & "CF.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front Zipper", "Front Placket")
            ' Any other closure pairs one front image with one back image, each named closure &
            ' style & neck. For example, a Ballerina with UClosure 3 gives SNGClassicCF.png from
            ' the SNG folder and NCClassicCB.png from the NC folder.
            Case Else 'NC closure
                sImageName1 = sFImagePath & sFClosure & sFStyle & sFNeck & "CF.png"
                sImageName2 = sBImagePath & sBClosure & sBStyle & sBNeck & "CB.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End Select
    End Sub
    '****************** WTD JUMPSUIT CENTER SEAMS ******************
    Friend Sub SewWTDJumpsuitCenterSeams(ByRef sBodyText As String)

        ' Adds the jumpsuit center-seam step. Both center-seam flags are cleared and sGarment is
        ' fixed to Jumpsuit before anything is read, so this step never uses flag or garment
        ' values left by an earlier call.
        Dim sBodyLength As String = ""

        sFNeck = ""
        sBNeck = ""
        gbGSFCenterSeam = False
        gbGSBCenterSeam = False

        sGarment = "Jumpsuit"

        'Is there a center seam in the garment = Classic, Straight, TieTop       
        sFStyle = GetGSUpperCenterSeamsStyle()
        sBStyle = GetGSBackStyle()
        sFClosure = GetGSFrontClosureAbbr()
        sBClosure = GetGSBackClosureAbbr()
        ' Unlike the upper sub, waist fit and bodice length each come from their own getter, so
        ' both folders in the image paths can vary.
        sWaistFit = GetGSWaistFit()
        sBodyLength = GetGSBodiceLength()

        'BODICE-------------------------------------------------------------------
        'Set the style and neck abbreviations for the images
        'Bodice style and neck abbreviations
        Select Case udtStyleText.UStyle
            ' Bib Top and Overalls use the Straight images, and Strapless only adds Straight
            ' necks. Halter, Strapped and Sundress take the front neck from GetGSFNeckAbbr, while
            ' the back neck stays empty.
            Case "Bib Top", "Overalls"
                sFStyle = "Straight"
                sBStyle = "Straight"
            Case "Strapless"
                sFNeck = "Straight"
                sBNeck = "Straight"
            Case "Halter", "Strapped", "Sundress"
                sFNeck = GetGSFNeckAbbr()
        End Select

        ' A zipper side switches to the Classic images unless its style is in the listed set,
        ' which keeps the style already chosen. Because of the ElseIf, the back is checked only
        ' when the front is not a zipper, so at most one side is switched.
        If sFClosure = "ZIP" Then
            Select Case udtStyleText.UStyle
                Case "Bib Top", "Dolman", "Halter", "Overalls", "Raglan", "Straight", "Strapless", "Strapped", "Sundress", "Tie Top"
                    'same as above
                Case Else
                    sFStyle = "Classic"
            End Select
        ElseIf sBClosure = "ZIP" Then
            Select Case udtStyleText.UStyle
                Case "Bib Top", "Dolman", "Halter", "Overalls", "Raglan", "Straight", "Strapless", "Strapped", "Sundress", "Tie Top"
                    'same as above
                Case Else
                    sBStyle = "Classic"
            End Select
        End If


        giStepCounter += 1
        sStepTitle = "Center Seams"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        ' The DollsConstructionNotes text for this section is written only when gbSmallPatterns is
        ' set.
        If gbSmallPatterns Then DollsConstructionNotes("Jumpsuit Center Seams", sBodyText)

        ' The six blocks below test the front and back abbreviations independently. Each side
        ' therefore gets at most one list (ZIP, SNG or NC), and a side whose abbreviation is none
        ' of these gets no list. For example, a front zipper with a plain back yields a Center
        ' Front zipper list followed by a Center Back NC list.
        If sFClosure = "ZIP" Then
            InsertStepLabel("Center Front  Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the crotch point to the zipper marking.", sBodyText)
            AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center front seam open.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        ' The SNG list stitches only from the crotch point up to the button placket and clips
        ' there. Unlike the zipper and NC lists, it has no pressing item.
        If sFClosure = "SNG" Then
            InsertStepLabel("Center Front Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the crotch point to the button placket.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the button placket.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        If sFClosure = "NC" Then
            InsertStepLabel("Center Front Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch along the center front seamline from the crotch point to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the center front seam.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        If sBClosure = "ZIP" Then
            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the crotch point to the zipper marking.", sBodyText)
            AppendListItem("Baste the seam line from the zipper marking to the neckline.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
            AppendListItem("Press the center back seam open.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        If sBClosure = "SNG" Then
            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the crotch point to the button placket.", sBodyText)
            AppendListItem("Clip the seam allowance to the stitching at the button placket.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        If sBClosure = "NC" Then
            InsertStepLabel("Center Back Seam", sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together, stitch along the center back seamline from the crotch point to the neckline.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the center back seam.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        'These are the same for the front and back
        sFImagePath = udtImagePath.GuideSheets & "SEAMS\CENTERS\JUMPSUIT\" & sBodyLength & "\" & sWaistFit & "\" & sFClosure & "\"
        ' Both paths add bodice length, waist fit and that side's own closure folder. The front
        ' path names the JUMPSUIT folder literally, while the back path uses sGarment.
        sBImagePath = udtImagePath.GuideSheets & "SEAMS\CENTERS\" & sGarment & "\" & sBodyLength & "\" & sWaistFit & "\" & sBClosure & "\"

        ' Images key on UClosure, not on the abbreviations. Code 1 gives a plain NC front plus a
        ' back placket/zipper pair, and code 2 gives a front zipper/placket pair plus an NC back,
        ' so each shows three images. Any other code shows one image per side, named from that
        ' side's abbreviations.
        Select Case udtStyle.UClosure
            Case 1 'Back center closure
                sImageName1 = sFImagePath & "NC" & sFStyle & sFNeck & "CF.png"
                sImageName2 = sBImagePath & "CP" & sBStyle & "CB.png"
                sImageName3 = sBImagePath & "ZIP" & sBStyle & sBNeck & "CB.png"
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back Placket", "Back Zipper")
            Case 2 'Front center closure
                sImageName1 = sFImagePath & "ZIP" & sFStyle & sFNeck & "CF.png"
                sImageName2 = sFImagePath & "CP" & sFStyle & "CF.png"
                sImageName3 = sBImagePath & "NC" & sBStyle & sBNeck & "CB.png"
                PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front Zipper", "Front Placket", "Back")
            Case Else
                ' In this case the closure part of each name is whatever the getters returned,
                ' because this sub never forces the closure abbreviations from the numeric code.
                sImageName1 = sFImagePath & sFClosure & sFStyle & sFNeck & "CF.png"
                sImageName2 = sBImagePath & sBClosure & sBStyle & sBNeck & "CB.png"
                PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        End Select
    End Sub

    ''' <summary>
    ''' Adds the skirt center-front step. Only LClosure 2 gets the Center Placket and Front Zipper
    ''' lists and a Placket/Zipper image pair. Any other code gets one unlabelled plain-seam list
    ''' and a single image.
    ''' </summary>
    Friend Sub SewWTDSkirtCenterFrontSeam(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Center Front Seam"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        'Remove these white spaces from the style name
        sStyle = GetGSSkirtCentersName()
        ' sClosure is read only by the single-image names below; the front-closure image pair uses
        ' the fixed CP and ZIP prefixes.
        sClosure = GetGSLowerClosureAbbr()

        Select Case udtStyle.LClosure
            Case 2 'front closure
                InsertStepLabel("Center Placket", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch along the center front seamline from the hem to the marking and back stitch at the marking", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam open.  Seam finish must allow the seam to be pressed open.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Front Zipper", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the fronts together along the center front seam.", sBodyText)
                AppendListItem("Stitch along the center front seam from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                AppendListItem("Press the center front seam open.", sBodyText)
                CreateNumberedList(sBodyText)
            ' The plain-seam list has no step label, unlike the two labelled lists in the closure
            ' case.
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center front seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' Yoked skirts are named by udtStyleText.LYoke instead of the style name. Their placket
        ' image is CPYoked, then the yoke text, then CFSeam.png, whereas other styles put the
        ' GetGSSkirtCentersName value between CP and CFSeam.png.
        If udtStyle.LClosure = 2 Then
            If udtStyleText.LStyle = "Yoked" Then
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\CPYoked" & udtStyleText.LYoke & "CFSeam.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\ZIPYoked" & udtStyleText.LYoke & "CFSeam.png"
            Else
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\CP" & sStyle & "CFSeam.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\ZIP" & sStyle & "CFSeam.png"
            End If
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Placket", "Zipper")
        Else
            If udtStyleText.LStyle = "Yoked" Then
                ' The closure prefix comes from GetGSLowerClosureAbbr, set at the top of
                ' this sub.
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "Yoked" & udtStyleText.LYoke & "CFSeam.png"
            Else
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & sStyle & "CFSeam.png"
            End If
            ' A single image with an empty caption follows the plain-seam list.
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    ''' <summary>
    ''' Works like the center-front sub, but for the back: LClosure 1 selects the back placket and
    ''' zipper lists and images, and every name ends in CBSeam.png. Here the style and closure are
    ''' read before the divider and title are inserted.
    ''' </summary>
    Friend Sub SewWTDSkirtCenterBackSeam(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Center Back Seam"

        'Remove these white spaces from the style name
        sStyle = GetGSSkirtCentersName()
        ' This is stored in the module field and used for the plain-seam image name below.
        sClosure = GetGSLowerClosureAbbr()

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyle.LClosure
            Case 1 'back closure
                InsertStepLabel("Center Placket", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch along the center back seamline from the hem to the marking and back stitch at the marking", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam open.  Seam finish must allow the seam to be pressed open.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Back Zipper", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the back together along the center back seam.", sBodyText)
                AppendListItem("Stitch along the center back seam from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                AppendListItem("Press the center back seam open.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center back seam from the hemline to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' LClosure 1 is the only back-closure code handled here. Every other code, including a
        ' front closure, draws the plain back seam whose name starts with sClosure.
        If udtStyle.LClosure = 1 Then
            If udtStyleText.LStyle = "Yoked" Then
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\CPYoked" & udtStyleText.LYoke & "CBSeam.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\ZIPYoked" & udtStyleText.LYoke & "CBSeam.png"
            Else
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\CP" & sStyle & "CBSeam.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\ZIP" & sStyle & "CBSeam.png"
            End If
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Placket", "Zipper")
        Else
            If udtStyleText.LStyle = "Yoked" Then
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & "Yoked" & udtStyleText.LYoke & "CBSeam.png"
            Else
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\CENTERS\" & sClosure & sStyle & "CBSeam.png"
            End If
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub

    ''' <summary>
    ''' Adds the upper side-seam step, followed by sleeve finishing steps chosen by sleeve style,
    ''' cuff and placket. The construction notes are always written here, whereas the other
    ''' side-seam subs write them only for small patterns.
    ''' </summary>
    Friend Sub SewWTDSideSeams(ByRef sBodyText As String)

        'GLOBAL VARIABLES
        'modGlobals.gbShirtSleeve

        giStepCounter += 1
        sStepTitle = "Sew Side Seams"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        DollsConstructionNotes("Upper Sideseams", sBodyText)

        ' UClosure 6 places the closure in the left sideseam. This note and blank row come before
        ' every style's list, including Dolman and Raglan styles whose lists do not mention the
        ' zipper.
        If udtStyle.UClosure = 6 Then
            InsertNote("Make the LEFT sideseam as described and insert the zipper prior to sewing the RIGHT sideseam.", sBodyText)
            InsertBlankRow(sBodyText)
        End If

        Select Case udtStyleText.UStyle
            ' Dolman/Kimono and Raglan/Peasant/Warm Up produce identical lists: a single seam from
            ' the hem to the sleeve hem, joining the side and the sleeve underarm in one pass.
            Case "Dolman", "Kimono"

                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                AppendListItem("Press sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Raglan", "Peasant", "Warm Up"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                AppendListItem("Press sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Else
                ' The remaining styles branch on the side closure first. Only when there is no
                ' side closure does gbShirtSleeve choose between sewing to the sleeve hem and
                ' stopping at the armhole.
                Select Case udtStyle.UClosure
                    Case 6 'placket in sideseam
                        ' Both the Sew Placket Seam and Sew Zipper Seam lists are written, so the
                        ' step shows both ways to close the left sideseam.
                        InsertStepLabel("Sew Placket Seam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the front to the back along the LEFT sideseam from the hemline to the marking.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the sideseams open.", sBodyText)
                        CreateNumberedList(sBodyText)

                        InsertStepLabel("Sew Zipper Seam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the front to the back along the LEFT sideseam from the hemline to the zipper marking.", sBodyText)
                        AppendListItem("Baste the LEFT sideseam from the zipper marking to the armhole.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the sideseam.", sBodyText)
                        CreateNumberedList(sBodyText)
                    Case Else
                        Select Case gbShirtSleeve
                            Case True
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the side/sleeve underarm seams matching marking symbols.", sBodyText)
                                AppendListItem("Stitch along the seamline from the hem to the sleeve hem.", sBodyText)
                                AppendListItem("Apply desired seam finish to sideseams.", sBodyText)
                                AppendListItem("Press sideseams.", sBodyText)
                                CreateNumberedList(sBodyText)
                            Case False
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at sideseams matching marking symbols.", sBodyText)
                                AppendListItem("Stitch along the seamline from the hem to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press sideseams.", sBodyText)
                                CreateNumberedList(sBodyText)
                        End Select
                End Select
        End Select

        'INSERT THE SLEEVE IMAGES AND PLACEMENTS
        UpperSideseamPics()
        'CHECK THE SLEEVE CUFF STYLE FOR SHOW TO SEW IT On Global Variable gbShirtSleeve - SHIRT SLEEVES
        Select Case udtStyle.SleeveStyle
            ' UpperSideseamPics places the images after the lists and before any sleeve steps. For
            ' SleeveStyle 21 with hem shape 5, 6 or 8, only the hem facing is added. Otherwise a
            ' cuff of 0 adds the hem-shape step, a cuff or placket above 0 adds the placket step,
            ' and a cuff above 0 adds cuffs last. For example, cuff 0 with placket 1 adds hem
            ' shape then placket, and cuff 2 adds placket then cuffs.
            Case 21
                Select Case udtStyle.SleeveHemShape
                    Case 5, 6, 8
                        SewSleeveHemFacing(sBodyText)
                    Case Else
                        If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                        If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                        If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                End Select
            ' Sleeve styles 20, 22, 23 and 24 follow the same cuff and placket rules without the
            ' hem-facing check.
            Case 20, 22, 23, 24
                If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
            Case Else
                'gbShirtSleeve = True when sleeveStyle > 0
                If gbShirtSleeve And udtStyle.SleeveStyle > 0 Then
                    ' Other sleeve styles get sleeve steps only when gbShirtSleeve is set and
                    ' SleeveStyle is above 0, so sleeve style 0 never adds sleeve steps here.
                    If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                    If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                    If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                End If
        End Select

    End Sub


    ''' <summary>
    ''' Adds the skirt side-seam step. LClosure 6 writes placket and zipper lists and a
    ''' Placket/Zipper image pair; any other code writes one plain list and one image. sStyle comes
    ''' from GetGSSkirtName, not from the centers name used by the skirt center-seam subs.
    ''' </summary>
    Friend Sub SewWTDSkirtSideseams(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Skirt Side Seams"

        'Remove these white spaces from the style name
        sStyle = GetGSSkirtName()

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        ' As in the other sideseam subs, the construction notes here depend on gbSmallPatterns.
        If gbSmallPatterns Then DollsConstructionNotes("WTD Skirt Sideseams", sBodyText)

        Select Case udtStyle.LClosure
            Case 6 'Side closure
                ' sClosure stays in the module field after this call.
                sClosure = "ZIP"
                InsertBlankRow(sBodyText)
                InsertStepLabel("Side Placket", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch the RIGHT sideseam along the seamline from the hem to the waistline.", sBodyText)
                AppendListItem("Stitch along the LEFT seamline from the hem to the marking and back stitch at the marking", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam open.  Seam finish must allow the seam to be pressed open.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Side Zipper", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the LEFT sideseam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the front to the back along the sideseams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the LEFT seamline from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                AppendListItem("Press the LEFT sideseam open.", sBodyText)
                AppendListItem("Stitch along the seamline from the hem to the waistline on the RIGHT sideseam.", sBodyText)
                AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Else
                ' The plain image name below reads sClosure, so assigning NC here makes it start
                ' with NC, as in SKIRTS\SIDE\NC & style & Sideseams.png.
                sClosure = "NC"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front to the back at sideseams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' The side-closure images use the fixed SP and ZIP prefixes rather than sClosure, so the
        ' ZIP value set above is not read by this sub.
        If udtStyle.LClosure = 6 Then
            If udtStyleText.LStyle = "Yoked" Then
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\SPYoked" & udtStyleText.LYoke & "Sideseams.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\ZIPYoked" & udtStyleText.LYoke & "Sideseams.png"
            Else
                sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\SP" & sStyle & "Sideseams.png"
                sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\ZIP" & sStyle & "Sideseams.png"
            End If
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Placket", "Zipper")
        Else
            If udtStyleText.LStyle = "Yoked" Then
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\" & sClosure & "Yoked" & udtStyleText.LYoke & "Sideseams.png"
            Else
                sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\SKIRTS\SIDE\" & sClosure & sStyle & "Sideseams.png"
            End If
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub
    ''' <summary>
    ''' Adds the pant center-seam step with a front seam section and a back seam section. LClosure 9
    ''' and 14 skip the front section entirely. Those codes, and the text closure Fly Front, show
    ''' only a single back image.
    ''' </summary>
    Friend Sub SewWTDPantCenterSeams(ByRef sBodyText As String)

        Dim sPantStyleAbbr As String = ""
        Dim sPantClosureAbbr As String = ""
        Dim sPantCenterStyle As String = ""

        ' sPantCenterStyle is the middle part of every image name below. Of the two locals passed
        ' to GetGSPantsCFClosureAbbr, only sPantClosureAbbr is read afterwards, as the prefix of
        ' the single back image.
        sPantCenterStyle = GetGSPantsCentersStyle()
        GetGSPantsCFClosureAbbr(sPantStyleAbbr, sPantClosureAbbr)

        giStepCounter += 1
        sStepTitle = "Center Seams"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        Select Case udtStyle.LClosure
            Case 9, 14 'center front closure is Tie Skirt or Tie Capri
            Case Else
                ' The section opens a list counter under its label. With LClosure 2, each nested
                ' label opens its own counter: the placket list is closed inside the case, and the
                ' zipper list is closed by the CreateNumberedList after End Select. That same call
                ' also closes the plain-seam list for other codes.
                InsertStepLabel("Sew Center Front Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                Select Case udtStyle.LClosure
                    Case 2
                        InsertStepLabel("Center Placket", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, pin the front together at center front seam, stitch along the seamline to the marking.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve to the marking and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Front Zipper", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center front seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                        AppendListItem("With RIGHT sides together, pin the front together at center front seam, stitch along the seamline to the zipper marking, and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve to the zipper marking and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                    ' Codes other than 2 add four plain-seam items to the counter opened under Sew
                    ' Center Front Seam.
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the center front seam from the crotch point to the waistline.", sBodyText)
                        AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center front seam.", sBodyText)
                End Select
                CreateNumberedList(sBodyText)

        End Select

        ' The back section is always written. LClosure 1 selects the placket and zipper lists
        ' using the same nested-counter pattern as the front.
        InsertStepLabel("Sew Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        Select Case udtStyle.LClosure
            Case 1
                InsertStepLabel("Center Placket", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the backs together at center back seam, stitch along the seamline to the marking.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the crotch curve to the marking and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Press the center back seam open.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Back Zipper", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the center back seam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the backs together at center back seam, stitch along the seamline to the zipper marking, and then baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the crotch curve to the zipper marking and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Press the center back seam open.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, stitch the center back seam from the crotch point to the waistline.", sBodyText)
                AppendListItem("Stitch reinforcement stitches along the crotch curve and trim and clip the crotch curve.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the center back seam.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        ' Front-closure codes 9 and 14 and the Fly Front text get only the back image, named
        ' closure abbreviation & center style & CB.png and captioned Back.
        If udtStyle.LClosure = 9 Or udtStyle.LClosure = 14 Or udtStyleText.LClosure = "Fly Front" Then
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\" & sPantClosureAbbr & sPantCenterStyle & "CB.png"
            PlaceImageWithCaptionAbove(sImageName, "Back")
        Else
            ' Otherwise, a center closure gets three images (code 1 at the back, code 2 at the
            ' front). Any other code gets two plain NC images, one front and one back.
            Select Case udtStyle.LClosure
                Case 1
                    sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NC" & sPantCenterStyle & "CF.png"
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\CP" & sPantCenterStyle & "CB.png"
                    sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\ZIP" & sPantCenterStyle & "CB.png"
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back Placket", "Back Zipper")
                Case 2
                    sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\ZIP" & sPantCenterStyle & "CF.png"
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\CP" & sPantCenterStyle & "CF.png"
                    sImageName3 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NC" & sPantCenterStyle & "CB.png"
                    PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front Zipper", "Front Placket", "Back")
                Case Else
                    sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NC" & sPantCenterStyle & "CF.png"
                    sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\CENTERS\NC" & sPantCenterStyle & "CB.png"
                    PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Adds the combined sideseam and inseam step for pants. Both branches call SewPantInseams
    ''' after the sideseam list, so the inseam text always follows within this step and comes before
    ''' the images.
    ''' </summary>
    Friend Sub SewWTDPantSideClosuresSideseams(ByRef sBodyText As String)

        ' This is the style part of the side image names: SP or ZIP & style & .png for a side
        ' closure, and NC & style & .png otherwise.
        Dim sPantSideStyle As String = GetGSPantsSideseamStyle()

        giStepCounter += 1
        sStepTitle = "Sew Sideseams and Inseam"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("WTD Pant Sideseams", sBodyText)

        Select Case udtStyle.LClosure
            Case 6 'Side closure
                ' LClosure 6 writes a Side Placket list and a Side Zipper list. The zipper list
                ' finishes by stitching the right sideseam after the left one is prepared.
                InsertBlankRow(sBodyText)
                InsertStepLabel("Side Placket", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch the RIGHT sideseam along the seamline from the hem to the waistline.", sBodyText)
                AppendListItem("Stitch along the LEFT seamline from the hem to the marking and back stitch at the marking", sBodyText)
                AppendListItem("Apply desired seam finish and press the seam open.  Seam finish must allow the seam to be pressed open.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Side Zipper", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Mark the location for the zipper on the LEFT sideseam. The zipper length must extend just past the fullest part of the lower body typically the hip depth.  Shorten the zipper, if necessary.", sBodyText)
                AppendListItem("With RIGHT sides together, pin the front to the back along the sideseams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the LEFT seamline from the hem to the zipper marking and back stitch at the zipper marking", sBodyText)
                AppendListItem("Baste the seam line from the zipper marking to the waistline.", sBodyText)
                AppendListItem("Clip the seam allowance to the stitching line at the zipper marking.", sBodyText)
                AppendListItem("Apply desired seam finish before inserting zipper.  Seam finish must allow the seam to be pressed open.", sBodyText)
                AppendListItem("Press the LEFT sideseam open.", sBodyText)
                AppendListItem("Stitch along the seamline from the hem to the waistline on the RIGHT sideseam.", sBodyText)
                AppendListItem("Apply desired seam finish to the RIGHT sideseam and press seam flat.", sBodyText)
                CreateNumberedList(sBodyText)

                SewPantInseams(sBodyText)
            Case Else
                ' A blank row and a Sew Sideseams label come before the plain list, matching the
                ' layout of the side-closure case.
                InsertBlankRow(sBodyText)
                InsertStepLabel("Sew Sideseams", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front to the back at sideseams matching marking symbols and hiplines.", sBodyText)
                AppendListItem("Stitch along the seamline from the hem to the waistline.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press sideseams.", sBodyText)
                CreateNumberedList(sBodyText)
                SewPantInseams(sBodyText)
        End Select

        'SIDE CLOSURE ON INSEAM OF PANTS
        If udtStyle.LClosure = 6 Then
            ' The side-closure images use the fixed SP and ZIP prefixes followed directly by the
            ' style, with no further suffix.
            sImageName1 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\SP" & sPantSideStyle & ".png"
            sImageName2 = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\ZIP" & sPantSideStyle & ".png"
            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Placket", "Zipper")
        Else
            sImageName = udtImagePath.GuideSheets & "SEAMS\LOWER\PANTS\SIDE\NC" & sPantSideStyle & ".png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub
    ''' <summary>
    ''' Adds the jumpsuit sideseam and inseam step. Every style branch writes a Sew Sideseams list
    ''' followed by a Sew Inseam list. A lining list may follow, and then the pictures and sleeve
    ''' steps are added as in SewWTDSideSeams.
    ''' </summary>
    Friend Sub SewWTDJumpsuitSideseams(ByRef sBodyText As String)

        'GLOBAL VARIABLES
        'modGlobals.gbShirtSleeve
        'modUtilities.SetUnitTextPositions

        giStepCounter += 1
        sStepTitle = "Sew Sideseams and Inseam"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        If gbSmallPatterns Then DollsConstructionNotes("WTD Pant Sideseams", sBodyText)

        Select Case udtStyleText.UStyle
            ' Criss Cross laps the right front over the left. When FDarts is 1, two gathering
            ' items are added around the lap instruction, so the sideseam list has five items
            ' instead of three.
            Case "Criss Cross"
                InsertStepLabel("Sew Sideseams", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' SetUnitTextPositions receives both forms of the spacing and supplies the text
                ' that is placed inside the sentence.
                If udtStyle.FDarts = 1 Then AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles) on each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("With RIGHT sides together, lap the right front over the left front and pin the front and back together at the sideseams.", sBodyText)
                If udtStyle.FDarts = 1 Then AppendListItem("Pull up the basting stitches to gather the front sideseam to match the back sideseams at the armhole and waist. Pin the sideseams together distributing the fullness evenly.", sBodyText)
                AppendListItem("Stitch the right and left sideseams from the pants hemline to the armhole.", sBodyText)
                AppendListItem("Trim the seam allowances and apply any desired seam finish.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Sew Inseam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                CreateNumberedList(sBodyText)
            Case "Dolman", "Kimono"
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
            Case "Raglan", "Peasant", "Warm Up"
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

            Case Else
                Select Case udtStyle.UClosure
                    ' With a side closure, the zipper type changes how the left seam is handled.
                    ' Type 2 sews only the right seam; type 3 stitches the right seam and bastes
                    ' the whole left seam; any other type stitches the left seam to the zipper
                    ' marking and bastes it above.
                    Case 6 'placket in sideseam
                        InsertNote("Make the LEFT sideseam as described and insert the zipper prior to sewing the RIGHT sideseam.", sBodyText)
                        Select Case udtSetting.ZipperType
                            Case 2
                                InsertStepLabel("Sew Sideseams", sBodyText)
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the sideseam.", sBodyText)
                                CreateNumberedList(sBodyText)

                                InsertStepLabel("Sew Inseam", sBodyText)
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                                CreateNumberedList(sBodyText)
                            Case 3
                                InsertStepLabel("Sew Sideseams", sBodyText)
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the pants hemline to the armhole.", sBodyText)
                                AppendListItem("With RIGHT sides together, BASTE the front to the back along the LEFT sideseam from the pants hemline to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the sideseam.", sBodyText)
                                CreateNumberedList(sBodyText)

                                InsertStepLabel("Sew Inseam", sBodyText)
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                                CreateNumberedList(sBodyText)
                            Case Else
                                InsertStepLabel("Sew Sideseams", sBodyText)
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the RIGHT sideseam from the pants hemline to the armhole.", sBodyText)
                                AppendListItem("With RIGHT sides together, stitch the front to the back along the LEFT sideseam from the pants hemline to the zipper marking.", sBodyText)
                                AppendListItem("Baste the LEFT sideseam from the zipper marking to the armhole.", sBodyText)
                                AppendListItem("Apply desired seam finish.", sBodyText)
                                AppendListItem("Press the sideseam.", sBodyText)
                                CreateNumberedList(sBodyText)

                                InsertStepLabel("Sew Inseam", sBodyText)
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                                CreateNumberedList(sBodyText)
                        End Select
                    Case Else
                        ' Without a side closure, gbShirtSleeve selects between the armhole list
                        ' and the sleeve-hem list. The inseam list that follows is the same in
                        ' both cases.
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
        End Select
        'LINING CLOSURE ON SIDESEAMS--------------------
        If udtStyle.Lining = 2 Then
            ' The lining list is added for Lining 2 whatever the style or closure, after the main
            ' lists. It leaves the left lining seam open from the zipper marking to the armhole
            ' with the edges pressed under.
            InsertStepLabel("Stitch Lining Sideseams", sBodyText)
            InsertBlankRow(sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("Mark the location for the side zipper on the front and back LEFT sideseam of the lining.", sBodyText)
            AppendListItem("With RIGHT sides together, pin the FRONT to the BACK lining at sideseams matching marking symbols and hiplines.", sBodyText)
            AppendListItem("Stitch along the LEFT seamline from the hem to the zipper marking.", sBodyText)
            AppendListItem("Press under the raw edges from the zipper marking to the armhole.", sBodyText)
            AppendListItem("Stitch along the seamline from the hem to the armhole on the RIGHT sideseam.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the sideseams.", sBodyText)
            CreateNumberedList(sBodyText)
        End If

        'INSERT THE SLEEVE IMAGES AND PLACEMENTS
        UpperSideseamPics()
        'CHECK THE SLEEVE CUFF STYLE FOR SHOW TO SEW IT On Global Variable gbShirtSleeve - SHIRT SLEEVES

        Select Case udtStyle.SleeveStyle
            ' The sleeve steps follow the same SleeveStyle, hem-shape, cuff and placket rules as
            ' in SewWTDSideSeams.
            Case 21
                Select Case udtStyle.SleeveHemShape
                    Case 5, 6, 8
                        SewSleeveHemFacing(sBodyText)
                    Case Else
                        If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                        If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                        If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                End Select
            Case 20, 22, 23, 24
                If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
            Case Else
                'gbShirtSleeve = True when sleeveStyle > 0
                If gbShirtSleeve Then
                    ' Unlike SewWTDSideSeams, this branch checks only gbShirtSleeve and does not
                    ' also require SleeveStyle above 0.
                    If udtStyle.SleeveCuff = 0 Then SewSleeveHemShape(sBodyText)
                    If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then SewSleevePlacket(sBodyText)
                    If udtStyle.SleeveCuff > 0 Then SewSleeveCuffs(sBodyText)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Adds the step that clean-finishes the seam above the placket marking. The local sBStyle
    ''' hides the module field and is used only in the image name for garments that are neither
    ''' skirts nor pants.
    ''' </summary>
    Friend Sub WTDCleanFinishCenterPlacket(ByRef sBodyText As String)
        Dim sBStyle As String = ""

        'Setup the back style
        Select Case udtStyleText.UStyle
            ' Listed styles use their own name with spaces removed; for example, Tie Top becomes
            ' TieTop, giving the image CLOSURES\CPTieTop.png. Bib Top maps to Straight and every
            ' other style to Classic.
            Case "Bandeau", "Dolman", "Halter", "Raglan", "Strapless", "Strapped", "Sundress", "Tie Top"
                sBStyle = Replace(udtStyleText.UStyle, " ", "")
            Case "Bib Top"
                sBStyle = "Straight"
            Case Else
                sBStyle = "Classic"
        End Select


        giStepCounter += 1
        sStepTitle = "Sew Placket"

        'Insert a border image line between steps
        InsertImageDivider()

        'Insert the title and top description of the step into the big River
        InsertStepTitle(sStepTitle, sBodyText)

        ' The wording branches on the lower style: Petticoat names the LEFT sideseam in each item,
        ' while every other lower style uses generic seam wording.
        Select Case udtStyleText.LStyle
            Case "Petticoat"
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Clip the seam allowance on the LEFT sideseam just to the stitching at the marking.", sBodyText)
                AppendListItem("Press the seam open.", sBodyText)
                AppendListItem("Clean finish both sides of the the LEFT sideseam above the marking.", sBodyText)
                CreateNumberedList(sBodyText)
            Case Else
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Clip the seam allowance just to the stitching at the marking.", sBodyText)
                AppendListItem("Press the seam open.", sBodyText)
                AppendListItem("Clean finish both sides of the the seam above the marking.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        ' The image is chosen by garment type. Skirts always use CPSkirt. Pants use SPPants for
        ' side closure 6 and CPPants otherwise. Other garment types reuse CPSkirt for an upper
        ' side closure (UClosure 6) and use CP & sBStyle otherwise.
        Select Case giGarmentType
            Case gtSkirt
                sImageName = udtImagePath.GuideSheets & "CLOSURES\CPSkirt.png"
            Case gtPants
                Select Case udtStyle.LClosure
                    Case 6
                        sImageName = udtImagePath.GuideSheets & "CLOSURES\SPPants.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "CLOSURES\CPPants.png"
                End Select
            Case Else
                If udtStyle.UClosure = 6 Then
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\CPSkirt.png"
                Else
                    sImageName = udtImagePath.GuideSheets & "CLOSURES\CP" & sBStyle & ".png"
                End If
        End Select
        ' The step ends with one image and an empty caption.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub


End Module
