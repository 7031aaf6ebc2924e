''' <summary>
''' Builds the sewing instruction steps for a set of historic garment patterns, with one Friend
''' method per garment step, each adding its text to the caller's string passed ByRef. Every method
''' follows the same order: advance giStepCounter, set the shared title, emit a divider and the
''' title, then write one or more sections of numbered items, and finish with one or more images
''' from the guide-sheet folder. In each section the AppendListItem calls sit between a
''' SetListCounter call and a CreateNumberedList call. The text helpers receive sBodyText, but
''' InsertImageDivider and PlaceImageWithCaptionAbove do not, so the position of images relative to
''' the text is decided inside those helpers. Neither module field carries meaning from one call to
''' the next, because each is assigned before it is read.
''' </summary>
Module modGSHistoricStyles
    ''' <summary>
    ''' Shared title scratch. Every method assigns it just before InsertStepTitle reads it, so a
    ''' value left over from an earlier step is never used.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Holds one full image path at a time. Each assignment is followed at once by the
    ''' PlaceImageWithCaptionAbove call that uses it, so when reordering images, keep each
    ''' assignment directly before its own placement call. Otherwise an image is placed with the
    ''' previous path.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Passed unchanged as the second argument of every SetListCounter call in this module. Because
    ''' it is ReadOnly and shared, editing it changes every list here at once. A step that needs a
    ''' different value must pass its own literal instead.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Emits the bodice step for the fifteenth-century gown. It has one unlabelled section of three
    ''' items, the first carrying a measurement built by SetUnitTextPositions, followed by a single
    ''' uncaptioned image.
    ''' </summary>
    Friend Sub HistoricSew15thGownBodice(ByRef sBodyText As String)
        ' Each method advances the counter exactly once, before any output, so any helper reading
        ' it during this step sees the new number. Extra labelled sections inside a method never
        ' advance it.
        giStepCounter += 1
        sStepTitle = "Sew Bodice"
        ' The divider comes before the title, and no method here ends with one. The next step's
        ' leading divider is therefore what separates it from this step's last image.
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' There is no InsertStepLabel in this step, so the numbered run opened here follows the
        ' title directly. The CreateNumberedList below closes it.
        SetListCounter(True, sColSpan, sBodyText)
        ' The measurement is resolved while the sentence is built. SetUnitTextPositions receives
        ' "1/8" and "0.3", and its returned string is concatenated into the item before
        ' AppendListItem sees it, so the wording depends on whatever that function reads at call
        ' time.
        AppendListItem("Baste two rows of ease stitches along the front and back waistline seams, as shown.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder seams.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seams.", sBodyText)
        ' Every AppendListItem in this module lies between a SetListCounter call and this closing
        ' call. A new item for this list has to be added above this call, not after it.
        CreateNumberedList(sBodyText)

        ' The relative part starts with a folder name and no leading backslash. The joined path is
        ' therefore only well formed when udtImagePath.GuideSheets already ends with a separator.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\15thGownBodice.png"
        ' An empty caption is passed. The fifteenth-, seventeenth-century and bliaut steps pass ""
        ' even when they show several images, while the nineteenth-century, mantua and
        ' eighteenth-century steps caption each image.
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Emits the seventeenth-century gown bodice step as one section of nine items. It then places
    ''' two uncaptioned images, which are taken from folders under DARTS rather than HISTORIC.
    ''' </summary>
    Friend Sub Historic17thEarlyGown1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Bodice"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' This is the only InsertStepLabel call in the module with an empty label. How an empty
        ' label is rendered is decided inside InsertStepLabel, so a change there affects only this
        ' step among the methods here.
        InsertStepLabel("", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste or iron on very heavy interfacing or other stiffener to the WRONG side of the stomacher as shown.  If using iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText) 'a
        AppendListItem("Trim the seams close to the stitching if using sew on interfacing.", sBodyText)
        AppendListItem("Stitch reinforcement stitches along the seamlines on the stomacher and bodice front as shown.", sBodyText)
        AppendListItem("Clip to but not through the stitching at the circle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the stomacher to the bodice front along the seamlines between the circle markings.", sBodyText) 'e
        AppendListItem("Trim the seam allowances between the circle markings ONLY.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice front to the bodice back at along the seamlines as shown.", sBodyText)
        AppendListItem("Apply desired seam finish and press all seams.", sBodyText)
        AppendListItem("Staystitch along the waistline seam as shown. ", sBodyText)
        ' Closes the nine-item run. The reinforcement, clipping and joining items must keep this
        ' order because the later items refer to markings and stitching made by the earlier ones.
        CreateNumberedList(sBodyText)

        ' The first image comes from DARTS\REINFORCE and the second from DARTS\DRESS\FRONT. Moving
        ' the HISTORIC image folders therefore leaves this step's images unaffected.
        sImageName = udtImagePath.GuideSheets & "DARTS\REINFORCE\Reinforce17ThEarlyGown1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' The divider sits between the two images only, keeping the module's rule that a step
        ' starts with a divider but does not end with one.
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "DARTS\DRESS\FRONT\17ThEarlyGown1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Emits the side-lace gown step as one unlabelled section of seven items, followed by one
    ''' uncaptioned image from HISTORIC\COLLECTION1.
    ''' </summary>
    Friend Sub HistoricSewSideLaceGown(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Side Lace Gown"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The items run from interfacing and facing preparation through stitching, trimming and
        ' turning to the lacing openings. Inserting a step means placing it at the matching point
        ' in that sequence, since numbering follows call order.
        AppendListItem("Apply interfacing to each facing section as shown.", sBodyText)
        AppendListItem("Clean finish both short sides and one long side of each facing section.", sBodyText)
        AppendListItem("With RIGHT sides together, position the facing over the sideseam cut outs centering the facing over the cut outs and matching the seam allowances.", sBodyText)
        AppendListItem("Stitch around the cut outs as shown.", sBodyText)
        AppendListItem("Trim the seam allowances and clip curves on each cut out.", sBodyText)
        AppendListItem("Turn the facing right side out and press.", sBodyText)
        AppendListItem("Attach grommets, eyelets, or buttonholes where indicated for lacing", sBodyText)
        CreateNumberedList(sBodyText)

        ' The file name carries its own prefix, so renaming this method does not change which
        ' image is shown.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\14thSideLaceGown.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Emits the first bliaut variant. It is the only method here that writes a note and a blank
    ''' row before its sections. It then writes four labelled sections, each with its own numbered
    ''' run, followed by four uncaptioned images.
    ''' </summary>
    Friend Sub HistoricSewBliaut1(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Bliaut 1"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The note is written right after the title and before any label, so it precedes every
        ' section of the step. InsertBlankRow then separates it from the first labelled section.
        InsertNote("The sleeves have been drafted separately from the body of the garment.  You can choose to cut the sleeves separately as drafted and sew to the armholes OR tape the sleeves to the body prior to cutting out the garment.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Attach Sleeves", sBodyText)
        ' Each labelled section calls SetListCounter again before its items. No section in this
        ' module depends on the count left by the previous section.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the sleeves to the front and back armholes and stitch.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This section and "Attach Sleeves" have the same wording as the first two sections of
        ' HistoricSewBliaut2. A wording change in one method has to be copied by hand to the
        ' other.
        InsertStepLabel("Gather Armholes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste along the two gather marking lines and the armhole seams on the fronts and backs as shown in the previous step.", sBodyText)
        AppendListItem("Using the armhole gather template as a guide, gather the armholes to match each of the amrhole templates and stitch to the template to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Bodice", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder lines.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the sideseams, underarm, and sleeve underarm seams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
        AppendListItem("Baste along each side of the side seamline from the underarm to the hemline.", sBodyText)
        AppendListItem("Using the hip gather template as a guide, gather the sideseams to match and stitch to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This is the last section and the longest run of the step, with seven items. Its numbered
        ' run is closed before any image is placed, and all four images follow the text.
        InsertStepLabel("Attach the Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("If the skirt centers were NOT cut on the fold, with RIGHT sides together, stitch the center front and center back seams on the skirt.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front and back skirt sections together along the sideseams from the hemline to the rectangle markings.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Baste around the top of the skirt between the rectangle markings.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the skirt to the bottom of the bodice matching centers and marking symbols.", sBodyText)
        AppendListItem("Pull up the basting thread to gather the skirt to match the bodice and stitch around the skirt.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The images 12thBliaut11 to 12thBliaut14 are kept apart from the 12thBliaut21 and
        ' 12thBliaut22 files used by HistoricSewBliaut2. The two variants share no image.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\12thBliaut11.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' There are three dividers for four images, one between each pair, with none after the
        ' last.
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\12thBliaut12.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\12thBliaut13.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\12thBliaut14.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Emits the second bliaut variant. It has the same first two sections as HistoricSewBliaut1
    ''' but no note, a single combined finishing section, a different title and two uncaptioned
    ''' images.
    ''' </summary>
    Friend Sub HistoricSewBliaut2(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Bliaut"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Attach Sleeves", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the sleeves to the front and back armholes and stitch.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Gather Armholes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste along the two gather marking lines and the armhole seams on the fronts and backs as shown in the previous step.", sBodyText)
        AppendListItem("Using the armhole gather template as a guide, gather the armholes to match each of the amrhole templates and stitch to the template to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This section joins the shoulder, side, underarm and sleeve seams in one item, where
        ' HistoricSewBliaut1 spreads the same joins over a bodice section and a skirt section.
        InsertStepLabel("Finish the Bliaut", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulder lines, sideseams, underarms and sleeve seams as shown.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' These images are separate files from those of HistoricSewBliaut1, even though the first
        ' two sections have the same text.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\12thBliaut21.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\12thBliaut22.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Emits the hip girdle step as one unlabelled section of five items, followed by one
    ''' uncaptioned image whose file name has no century prefix.
    ''' </summary>
    Friend Sub HistoricSewHipGirdle(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Hip Girdle"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' As in the other single-section steps, the list opens straight after the title with no
        ' label.
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach interfacing to each short side of the hip girdle as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the hip girdle sections together as shown leaving an opening for turning.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the hip girdle right side out and press.", sBodyText)
        AppendListItem("Stitch the opening closed.", sBodyText)
        AppendListItem("Attach grommets for lacing as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This image lives in HISTORIC\COLLECTION1 alongside the bliaut and gown images, so it is
        ' affected by any change to that folder.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION1\HipGirdle.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
    ''' <summary>
    ''' Emits the early nineteenth-century gown as five labelled sections and five captioned images,
    ''' 19thEarlyGown1 to 19thEarlyGown5. HistoricSew19thEarlyGownLining continues that image
    ''' numbering with 6 and 7.
    ''' </summary>
    Friend Sub HistoricSew19thEarlyGown(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Gown"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Bodice", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The two-inch distance is written into the sentence directly rather than built by
        ' SetUnitTextPositions. It stays the same whatever that function would return for other
        ' measurements.
        AppendListItem("Stitch a row of reinforcement stitches along the seam line two inches on each side of the corners of the front and back necklines.", sBodyText)
        AppendListItem("Clip diagonally into the corners to but not through the reinforcement stitches.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the back to the side back along the princess seams.", sBodyText)
        AppendListItem("Press the seams open.", sBodyText)
        ' This is the second use of the same "1/8" and "0.3" pair. Each call builds its own string
        ' at the moment the item is appended.
        AppendListItem("Baste two rows of ease stitches along the front and back neckline seamlines as shown.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along the waistline seamline as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stay stitch the front and back neckline.", sBodyText)
        AppendListItem("Clip diagonally into the corners to but not through the stay stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining back to the lining side back along the princess seams.", sBodyText)
        AppendListItem("Press the seams open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the lining front to the lining back along the shoulder seams.", sBodyText)
        AppendListItem("Press the seams open.", sBodyText)
        AppendListItem("Clean finish the lining hem.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The belt section sits between the lining and skirt sections. The following section then
        ' pins the belt's long side to the skirt waistline, so these two sections must keep their
        ' order.
        InsertStepLabel("Attach the Belt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin one long side of the belt to the bodice waistline pulling up the basting stitches to fit.", sBodyText)
        AppendListItem("Stitch along the waistline seam.", sBodyText)
        AppendListItem("Trim and finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste two rows of ease stitches along the waistline seamline as shown.", sBodyText)
        AppendListItem("Clean finish the skirt hem.", sBodyText)
        AppendListItem("With RIGHT sides together, pin one long side of the belt to the skirt waistline pulling up the basting stitches to fit.", sBodyText)
        AppendListItem("Stitch along the waistline seam.", sBodyText)
        AppendListItem("Trim and finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This is the last text section. Its third item depends on the basting from the second
        ' item, so those two items must stay in order.
        InsertStepLabel("Stitch Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the skirt center back seam from the hemline to the marking and backstitch.", sBodyText)
        AppendListItem("Baste the center back seam from the marking to the neckline.", sBodyText)
        AppendListItem("Press the seam open and finish the seam allowances separately before inserting the zipper.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The captions differ from the section labels, for example "Attach Bodice to Belt" against
        ' "Attach the Belt". Renaming a section therefore does not rename its image caption, and
        ' both strings must be edited.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown1.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Bodice")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown2.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Lining")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown3.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Bodice to Belt")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown4.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Skirt")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown5.png"
        PlaceImageWithCaptionAbove(sImageName, "Stitch Center Back Seam")

    End Sub
    ''' <summary>
    ''' Emits the lining step as a separate method. It has its own counter increment, title, one
    ''' labelled section of five items and two captioned images taken from the same folder as the
    ''' gown step. A caller that runs both methods gets two numbered steps.
    ''' </summary>
    Friend Sub HistoricSew19thEarlyGownLining(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Attach Gown Lining"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front bodice to the back bodice along the shoulder seams.", sBodyText)
        AppendListItem("Press the seams open.", sBodyText)
        ' Several items here refer to seams and basting produced by HistoricSew19thEarlyGown, such
        ' as the neckline ease stitches. The sentences assume that step's text appears earlier in
        ' the document.
        AppendListItem("With RIGHT sides together, stitch the lining to the bodice along the front and back necklines pulling up the basting stitches to gather the bodice to fit the lining.", sBodyText)
        AppendListItem("Trim the seams and understitch where possible.", sBodyText)
        AppendListItem("Turn the lining to the inside and secure at the sideseams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Images 6 and 7 continue the file numbering that stops at 5 in HistoricSew19thEarlyGown.
        ' Adding images to either method means keeping the two sequences from overlapping.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown6.png"
        PlaceImageWithCaptionAbove(sImageName, "Stitch Shoulder Seams")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\19thEarlyGown7.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Lining")

    End Sub
    ''' <summary>
    ''' Emits the mantua step as five labelled sections and five captioned images, 17thMantua1 to
    ''' 17thMantua5. The captions follow the same order as the sections.
    ''' </summary>
    Friend Sub HistoricSewMantua(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Mantua"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The pleat section has the same wording as in both eighteenth-century gown methods, apart
        ' from the garment name. The three copies drift apart unless they are edited together.
        InsertStepLabel("Make the Pleats", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold each pleat as marked on the mantua front and back matching the two outer legs.", sBodyText)
        AppendListItem("Press the pleats in the direction shown.", sBodyText)
        AppendListItem("Baste along the upper seam to hold them in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This nine-item run is the longest in the method. Every seam item is followed by its own
        ' finishing item, so removing a seam means removing its pair as well.
        InsertStepLabel("Make the Bodice Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke center back seam on the remaining two yoke sections.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice lining center back seam.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke to the bodice lining back.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice lining front to the bodice lining back along the shoulder and sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish the hem on the bodice lining.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make the Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam from the hem to the yoke seam.", sBodyText)
        AppendListItem("Finish the seam allowances.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch two yokes sections together along the center back seam.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke to the back along the seam line as shown.", sBodyText)
        AppendListItem("Finish the seam allowances and press the seams up toward the yoke.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The two "visible once draped" items have identical text. Each is its own AppendListItem
        ' call, so each receives its own number.
        InsertStepLabel("Complete the Mantua", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the mantua front to the mantua back along the shoulder seams.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the mantua side skirt to the front as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.  The seam allowances will be visible once the mantua skirt is pulled up and draped.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the mantua front to the mantua back along the sideseams as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.  The seam allowances will be visible once the mantua skirt is pulled up and draped.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the bodice lining to the mantua along the center front and neckline seams.", sBodyText)
        AppendListItem("Stitch the lining to the mantua.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the garment right side out and press.", sBodyText)
        AppendListItem("Clean finish the remaining raw edge of the center front.", sBodyText)
        AppendListItem("Tack the pleats to the bodice lining, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The captions shorten the section labels, for example "Make Lining" for "Make the Bodice
        ' Lining". Editing a label does not change the caption under its image.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\17thMantua1.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Pleats")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\17thMantua2.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Lining")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\17thMantua3.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Back")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\17thMantua4.png"
        PlaceImageWithCaptionAbove(sImageName, "Complete Mantua")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\17thMantua5.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Lining")

    End Sub
    ''' <summary>
    ''' Emits the early eighteenth-century gown as six labelled sections and eight captioned images.
    ''' "Bodice Lining" has two images, and an extra "Finish Sideseams" image sits between "Complete
    ''' Gown" and "Attach Lining" without a section label of the same name.
    ''' </summary>
    Friend Sub HistoricSew18thEarlyGown(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Gown"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Pleats", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold each pleat as marked on the gown front and back matching the two outer legs.", sBodyText)
        AppendListItem("Press the pleats in the direction shown.", sBodyText)
        AppendListItem("Baste along the upper seam to hold them in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The boning-and-eyelet item appears twice, once after the back edges and once after the
        ' front seam. They are separate calls, so each gets its own number.
        InsertStepLabel("Make the Bodice Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice lining center back seam as shown.", sBodyText)
        AppendListItem("Clip to the stitching as shown.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        AppendListItem("Bind or face the remaining raw edges as desired.", sBodyText)
        AppendListItem("Apply boning and eyelets for lacing as shown.", sBodyText)
        AppendListItem("Clean finish, bind, or face the FRONT neckline on the bodice lining.", sBodyText)
        AppendListItem("Bind or face the center front seam on the bodice lining.", sBodyText)
        AppendListItem("Apply boning and eyelets for lacing as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice lining front to the bodice lining back along the shoulder and sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish the hem on the bodice lining.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make the Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch a row of reinforcement stitches two inches on each side of the corners at the side/waist intersection.", sBodyText)
        AppendListItem("Clip the corner diagonally to the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam from the hem to the yoke seam.", sBodyText)
        AppendListItem("Finish the seam allowances.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two yokes sections together along the center back seam.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke to the back along the seam line as shown.", sBodyText)
        AppendListItem("Finish the seam allowances and press the seams up toward the yoke.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make the Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch a row of reinforcement stitches two inches on each side of the corner at the side/waist intersection.", sBodyText)
        AppendListItem("Clip the corners diagonally to the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front seam from the hemline to the waist as shown.", sBodyText)
        AppendListItem("Clip the seam allowance at the top of the seam just to the stitching.", sBodyText)
        AppendListItem("Bind, clean finish, or face the front neckline from the shoulder seam to the waistline seam as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This ten-item section includes the skirt sideseam seam and finishing items.
        ' HistoricSew18thLateGown's version of this section leaves those two items out, so the two
        ' methods' lists differ in length here.
        InsertStepLabel("Complete the Gown", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the gown front to the gown back along the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the gown front to the gown back along the sideseams front armhole to waist as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the skirt sideseams as shown.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Open out the skirt sideseams to expose the remaining raw edges at the top of the skirt sections.", sBodyText)
        AppendListItem("Gather or pleat tightly along the seam line.", sBodyText)
        AppendListItem("Bind or finish the raw edges as desired.", sBodyText)
        AppendListItem("Tack the section to the lining after the lining has been inserted.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the bodice lining to the gown along the back neckline seam.", sBodyText)
        AppendListItem("Stitch the lining to the gown.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the garment right side out and press.", sBodyText)
        AppendListItem("Baste the lining to the gown around the armholes.", sBodyText)
        AppendListItem("Tack the pleats to the bodice lining, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Images 18thEarlyGown1, 2, 3, 4 and 8 are also used by HistoricSew18thLateGown. Replacing
        ' any of those files changes both steps.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown1.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Pleats")
        InsertImageDivider()
        ' Two images in a row share the caption "Bodice Lining", matching the section that has two
        ' illustrations.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown2.png"
        PlaceImageWithCaptionAbove(sImageName, "Bodice Lining")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown3.png"
        PlaceImageWithCaptionAbove(sImageName, "Bodice Lining")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown4.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Back")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown5.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Front")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown6.png"
        PlaceImageWithCaptionAbove(sImageName, "Complete Gown")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown7.png"
        PlaceImageWithCaptionAbove(sImageName, "Finish Sideseams")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown8.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Lining")

    End Sub
    ''' <summary>
    ''' Emits the late eighteenth-century gown. Its pleat, bodice lining, back and lining sections
    ''' repeat HistoricSew18thEarlyGown word for word. It has its own three-item front section and a
    ''' shorter completion section, with eight images that mix shared early-gown files and its own
    ''' late-gown files.
    ''' </summary>
    Friend Sub HistoricSew18thLateGown(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Gown"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Pleats", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, fold each pleat as marked on the gown front and back matching the two outer legs.", sBodyText)
        AppendListItem("Press the pleats in the direction shown.", sBodyText)
        AppendListItem("Baste along the upper seam to hold them in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This section is copied from HistoricSew18thEarlyGown, including the repeated boning
        ' item. Edits to one copy have to be made to the other by hand.
        InsertStepLabel("Make the Bodice Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice lining center back seam as shown.", sBodyText)
        AppendListItem("Clip to the stitching as shown.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        AppendListItem("Bind or face the remaining raw edges as desired.", sBodyText)
        AppendListItem("Apply boning and eyelets for lacing as shown.", sBodyText)
        AppendListItem("Clean finish, bind, or face the FRONT neckline on the bodice lining.", sBodyText)
        AppendListItem("Bind or face the center front seam on the bodice lining.", sBodyText)
        AppendListItem("Apply boning and eyelets for lacing as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bodice lining front to the bodice lining back along the shoulder and sideseams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Clean finish the hem on the bodice lining.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make the Back", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch a row of reinforcement stitches two inches on each side of the corners at the side/waist intersection.", sBodyText)
        AppendListItem("Clip the corner diagonally to the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam from the hem to the yoke seam.", sBodyText)
        AppendListItem("Finish the seam allowances.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the two yokes sections together along the center back seam.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke to the back along the seam line as shown.", sBodyText)
        AppendListItem("Finish the seam allowances and press the seams up toward the yoke.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Only this section differs in content from the early gown. Here the front is joined to
        ' the skirt at the waist instead of being reinforced and clipped at the corners.
        InsertStepLabel("Make the Front", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the gown front to the skirt at the waistline seam matching the markings.", sBodyText)
        AppendListItem("Finish the seam allowances and clip to the stitching at the circle marking at the side/waist intersection.", sBodyText)
        AppendListItem("Clean finish, bind, or face the center front seam from the shoulder at neck to the skirt hemline.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This version has no item for stitching the skirt sideseams, and goes straight from the
        ' bodice sideseams to opening out the skirt sideseams.
        InsertStepLabel("Complete the Gown", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the gown front to the gown back along the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the gown front to the gown back along the sideseams front armhole to waist as shown.", sBodyText)
        AppendListItem("Finish the seams as desired.", sBodyText)
        AppendListItem("Open out the skirt sideseams to expose the remaining raw edges at the top of the skirt sections.", sBodyText)
        AppendListItem("Gather or pleat tightly along the seam line.", sBodyText)
        AppendListItem("Bind or finish the raw edges as desired.", sBodyText)
        AppendListItem("Tack the section to the lining after the lining has been inserted.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the bodice lining to the gown along the back neckline seam.", sBodyText)
        AppendListItem("Stitch the lining to the gown.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the garment right side out and press.", sBodyText)
        AppendListItem("Baste the lining to the gown around the armholes.", sBodyText)
        AppendListItem("Tack the pleats to the bodice lining, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The pleat, lining and back images reuse the early gown's files 1 to 4, and the final
        ' lining image reuses 18thEarlyGown8. Only the front, completion and sideseam images come
        ' from the 18thLateGown files.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown1.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Pleats")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown2.png"
        PlaceImageWithCaptionAbove(sImageName, "Bodice Lining")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown3.png"
        PlaceImageWithCaptionAbove(sImageName, "Bodice Lining")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown4.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Back")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thLateGown1.png"
        PlaceImageWithCaptionAbove(sImageName, "Make Front")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thLateGown2.png"
        PlaceImageWithCaptionAbove(sImageName, "Complete Gown")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thLateGown3.png"
        PlaceImageWithCaptionAbove(sImageName, "Finish Sideseams")
        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\18thEarlyGown8.png"
        PlaceImageWithCaptionAbove(sImageName, "Attach Lining")

    End Sub
    ''' <summary>
    ''' Emits the surcote step as one section labelled "Attach the Lining" with five items, one of
    ''' them built with SetUnitTextPositions, followed by one uncaptioned image from
    ''' HISTORIC\COLLECTION2.
    ''' </summary>
    Friend Sub HistoricSewSurcote4(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Surcote"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam on the back and yoke.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press the seams.", sBodyText)
        ' This is the third use of the "1/8" and "0.3" pair. Changing how SetUnitTextPositions
        ' formats that pair affects this item, the fifteenth-century bodice item and the
        ' nineteenth-century neckline item together.
        AppendListItem("Baste two rows of ease stitches along the top of the back, as shown.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the yoke to the back pulling up the basting stitches to gather.  Distribute the fullness evenly.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press the seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' This is the only surcote image, placed with an empty caption like the other single-image
        ' steps.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION2\Surcote4.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub
End Module
