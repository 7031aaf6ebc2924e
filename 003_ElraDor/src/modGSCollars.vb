''' <summary>
''' Builds the collar section of a sewing guide sheet from the selected garment style in udtStyle
''' and its display text in udtStyleText. CollarGuideSheet is the entry point: it hands off to
''' SewCollarBand, SewBPCollars or SewOpenNeckCollars, or writes the instructions itself and then
''' calls CollarPics and, for one collar, SewBindingCollar. Each route appends a titled step with
''' notes and numbered lists to the caller's sBodyText, always as SetListCounter, then
''' AppendListItem calls, then CreateNumberedList. Image paths are built from a folder, a prefix and
''' a space-free collar token held in the module-level sCollarStyle, which each route rewrites
''' before use. The image and divider calls never receive sBodyText. PlaceStaystitching is shared by
''' all routes and draws a front and back neckline staystitching pair.
''' </summary>
Module modGSCollars

    ''' <summary>
    ''' Title of the current step: the collar display text plus " Collar", or "Neckline Binding" in
    ''' SewBindingCollar. It is set just before InsertStepTitle and is shared by all routes, so it
    ''' only holds the last title written.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Path for one-image placements. It is overwritten before every PlaceImageWithCaptionAbove
    ''' call, so the value left between calls carries no meaning.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' sImageName1 and sImageName2 hold the pair given to PlaceImagesTwoWithCaption.
    ''' PlaceStaystitching writes both for its own pair, so CollarPics must fill them only after its
    ''' staystitching call, which is the order it uses.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Column span passed as text to every SetListCounter call in the module. Because it is
    ''' ReadOnly, every numbered list here is laid out with the same span of "3".
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Space-free collar token used inside image file names. For example, a display text of "Flat
    ''' Classic" would become "FlatClassic". Each route resets it before building paths, and
    ''' CollarPics, SewBPCollars and SewBindingCollar may swap in fixed tokens such as "Shirt" or
    ''' "Binding". A caller therefore cannot rely on a value left by an earlier call.
    ''' </summary>
    Private sCollarStyle As String = ""
    ''' <summary>
    ''' Front closure abbreviation, taken from GetGSFrontClosureAbbr or, for one garment type, the
    ''' historic variant. It is used both as a folder name and as a file-name prefix, as in
    ''' COLLARS\&lt;abbr&gt;\&lt;abbr&gt;...Collar.png.
    ''' </summary>
    Private sFClosure As String = ""
    Private sBClosure As String = ""
    ''' <summary>
    ''' Front neckline abbreviation from GetGSFNeckAbbr. Among the image paths in this module it is
    ''' read only in CollarPics' Torsion branch when there is no button placket.
    ''' </summary>
    Private sFNeck As String = ""
    Private sBNeck As String = ""
    Private sFHemShape As String = ""
    Private sBHemShape As String = ""
    Private sFNeckINT As String = ""
    Private sBNeckINT As String = ""

#Region "Generate Guide Sheet"
    ''' <summary>
    ''' Appends the whole collar step for the current style to sBodyText, which is passed ByRef into
    ''' every list and note helper. Routing goes by priority: a collar band first, then the two
    ''' front band closures, then a set of open back necklines. Only styles that pass none of these
    ''' tests get the lists written below, followed by CollarPics and, for Henley_Tab, a separate
    ''' neckline binding step.
    ''' </summary>
    Friend Sub CollarGuideSheet(ByRef sBodyText As String)

        ' On the main route CollarPics rebuilds sCollarStyle with its own mapping before any image
        ' path uses it. Each delegated route also sets it again, so this value is only seen until
        ' one of those runs.
        sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "")
        ' A collar band takes precedence over every other setting, including a front band closure.
        ' SewCollarBand then branches on that closure itself.
        If udtStyle.CollarBand Then
            SewCollarBand(sBodyText)
        ElseIf udtStyle.UClosure = eFrontClosureStyles.Bands_of_Buttons Or udtStyle.UClosure = eFrontClosureStyles.Casual_Sports Then
            SewBPCollars(sBodyText)
        Else
            ' These back necklines are the same ones SewOpenNeckCollars checks to set its shoulder
            ' wording to "Back". Any style routed there is therefore matched by at least that
            ' list.
            Select Case udtStyle.BNeckline
                Case eBackNeckline.Slight_Scoop,
                         eBackNeckline.Wide_Slight_Scoop,
                         eBackNeckline.Slight_Vee,
                         eBackNeckline.Wide_Slight_Vee,
                         eBackNeckline.Off_Shoulder,
                         eBackNeckline.Sari_Blouse_One_Shoulder,
                         eBackNeckline.Shirt_Neckline,
                         eBackNeckline.Wide_Shirt_Neckline,
                         eBackNeckline.Widened_V_Neck_Latern,
                         eBackNeckline.Inset_Sailor,
                         eBackNeckline.Shawl,
                         eBackNeckline.Tie_Ribbon_Halter,
                         eBackNeckline.Rolled_Boat,
                         eBackNeckline.Buttoned_Boat,
                         eBackNeckline.Wide_Buttoned_Boat
                    SewOpenNeckCollars(sBodyText)
                Case Else
                    ' Main route. A display text of "Sham" would give the title "Sham Collar". The
                    ' step counter is incremented before the divider and title, the same order
                    ' every route in this module uses.
                    sStepTitle = udtStyleText.CollarStyle & " Collar"
                    giStepCounter += 1
                    InsertImageDivider()
                    InsertStepTitle(sStepTitle, sBodyText)
                    '================================================================================================                    
                    ' determines whether or not closure is a zipper to insert note about cutting off the placket
                    Select Case udtStyle.BClosure
                        Case eBackClosure.Zipper, eBackClosure.Buttons, eBackClosure.Hookandloop_tape, eBackClosure.Overlap

                            Select Case udtStyle.CollarStyle
                                Case eBackCollar.Uniform_Cardigan, eBackCollar.Safari, eBackCollar.Side_Drape_Collar, eBackCollar.Flat_Jabot, eBackCollar.Vee_Jabot, eBackCollar.Triangular_Tie, eBackCollar.Flat_Ties

                                    InsertNote(" This style has a " & udtStyleText.BClosure & " closure. The collar has been drafted with an opening at center back and an overlap placket for buttons, snaps or hook and loop tape.  The placket can be trimmed off and the collar left open at the center back, if desired.  Finish the center back seam as desired.", sBodyText)

                                    ' The blank row keeps the placket note apart from whatever
                                    ' note or numbered list is written next.
                                    InsertBlankRow(sBodyText)
                            End Select

                    End Select

                    '================================================================================================                    
                    ' If NOT C Band add add the no facing applies

                    Select Case udtStyle.CollarStyle

                        ' The no-facing note is limited to these six collar styles, and only when
                        ' there is no front closure or a hiding-button closure. Every other
                        ' combination gets no such note.
                        Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Flat_Davids, eBackCollar.Flat_Classic, eBackCollar.Gathered_Davids, eBackCollar.Sham
                            If udtStyle.UClosure = eFrontClosureStyles.None Or udtStyle.UClosure = eFrontClosureStyles.Hiding_Buttons Then
                                InsertNote("This collar can be sewn without a neckline facing by turning up the long edge of the collar facing (not shown) and stitching it over the neck seam.  The neckline facing would then be omitted.", sBodyText)
                            End If
                    End Select

                    ' One Case per construction method. VB runs only the first matching Case and
                    ' there is no Case Else, so a collar style missing from every list gets the
                    ' title and notes but no numbered list before CollarPics. Triangular_Tie
                    ' appears only in the Frill group, so it takes that list.
                    Select Case udtStyle.CollarStyle
                        ' This large group of faced collars shares one list. The only variation is
                        ' the stitching step for Flat_Davids, which adds the choice of a rounded
                        ' or square center front. All end with basting, so the later neckline
                        ' facing step finishes the seam.
                        Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Flat_Davids, eBackCollar.Flat_Classic, eBackCollar.Gathered_Davids, eBackCollar.Sham, eBackCollar.Cut_on_Band, eBackCollar.Gathered_Classic, eBackCollar.Halfton, eBackCollar.Coronado, eBackCollar.High_Winged, eBackCollar.Low_Winged, eBackCollar.Gathered_Dutch
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)
                            ' Flat_Davids needs its own wording because of the rounded or square
                            ' front choice. Every other style in this group gets the plain stitch,
                            ' trim and clip step.
                            If udtStyle.CollarStyle = eBackCollar.Flat_Davids Then
                                AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open.  Stitch following the rounded or square center front seam as desired. Trim and clip the seam.", sBodyText)
                            Else
                                AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            End If
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Shirt_Dutch and Standing_Pleated_Dutch share the same steps except that
                        ' one folds darts and the other folds pleats. Both warn to trim iron-on
                        ' interfacing from the dart areas and to leave the seam allowances
                        ' untrimmed when basting.
                        Case eBackCollar.Shirt_Dutch
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar facing.  If using iron on interfacing, trim the interfacing from inside each dart.", sBodyText)
                            AppendListItem("Fold and stitch the darts in the collar and the collar facing.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                        Case eBackCollar.Standing_Pleated_Dutch
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar facing.  If using iron on interfacing, trim the interfacing from inside each dart.", sBodyText)
                            AppendListItem("Fold and stitch the pleats in the collar and the collar facing.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Banded_Gathers starts with two notes: the collar may stand or fold over
                        ' depending on the chosen width, and bias binding can replace the neckline
                        ' facings. There is no interfacing step, since the collar is a single
                        ' piece folded lengthwise.
                        Case eBackCollar.Banded_Gathers
                            InsertNote("Depending upon the selected collar width, this collar may be pressed so that it stands up around the neck or it may fold over at the neck seam.", sBodyText)
                            InsertNote("The neckline seam can be finished with bias binding (not shown).  If binding is used, omit the neckline facings in the next section.", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch both short ends.", sBodyText)
                            AppendListItem("Trim the seams, turn the collar right side out and press.", sBodyText)
                            ' The gathering distance is spliced in from SetUnitTextPositions. It
                            ' receives a fractional and a decimal measurement string, and its
                            ' result becomes part of the sentence.
                            AppendListItem("Baste two rows of gathering stitches along the neck seam of the collar.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center fronts and center backs.", sBodyText)
                            AppendListItem("Pull up the gathering stitches to gather the collar evenly between each pinned section.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Pointed_Gathers is faced and interfaced like the flat collars but
                        ' gathered at the neck edge like Banded_Gathers. The measurement for the
                        ' second gathering row comes from the same SetUnitTextPositions call.
                        Case eBackCollar.Pointed_Gathers
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar facing.  If using iron on interfacing, trim the interfacing from inside each dart.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Baste two rows of gathering stitches the neck seam of the collar.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center fronts and center backs.", sBodyText)
                            AppendListItem("Pull up the gathering stitches to gather the collar evenly between each pinned section.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Men's and tuxedo shirt weights and the band collar are built from
                        ' separate collar pieces, each stitched to its own facing, rather than the
                        ' single collar and facing of the first group.
                        Case eBackCollar.Mens_shirt_weight, eBackCollar.Tuxedo_shirt_weight, eBackCollar.Band_collar
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of each collar facing.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch each collar to each collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Same text as the previous group, kept as a separate Case. Editing one
                        ' list does not change the other.
                        Case eBackCollar.Frill, eBackCollar.Fur, eBackCollar.Rows_of_Lace, eBackCollar.Triangular_Tie
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of each collar facing.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch each collar to each collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.", sBodyText)
                            AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' The nested Select only decides whether the flounce is cut apart; with no
                        ' front closure or hiding buttons it stays whole. Both branches open the
                        ' list themselves, so the shared steps after End Select append to the list
                        ' just started, and CreateNumberedList closes it.
                        Case eBackCollar.Flounce_Collar
                            Select Case udtStyle.UClosure
                                Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                                    SetListCounter(True, sColSpan, sBodyText)
                                    AppendListItem("Staystitch the neck seam.", sBodyText)
                                Case Else
                                    SetListCounter(True, sColSpan, sBodyText)
                                    AppendListItem("Staystitch the neck seam.", sBodyText)
                                    AppendListItem("Cut the flounce apart along the marked cut line.", sBodyText)
                            End Select
                            AppendListItem("Finish the outside raw edges, as desired.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the flounce collar to the neck seam matching the center fronts and center backs and baste in place.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Inset_Cowl attaches at a vee: both the garment and the collar are
                        ' staystitched and clipped at the vee point so the collar can pivot there
                        ' when basted.
                        Case eBackCollar.Inset_Cowl
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam and clip to the staystitch at the point of the vee.", sBodyText)
                            AppendListItem("With WRONG sides together, fold the inset cowl collar at the marked foldline and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Staystitch along the seam line as shown and clip the vee point just below the stitching.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the garment neckline matching the neck seam and pivoting at the vee point.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam turning to pivot at the vee point.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Drape_Front leaves unfinished the seam carrying the rectangle marking,
                        ' because that edge is the one matched to the vee point and basted to the
                        ' neckline.
                        Case eBackCollar.Drape_Front
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Clean finish the two outside seams of the collar.  The draped collar can be faced, if desired.  Do no finish the seam with the rectangle marking.", sBodyText)
                            AppendListItem("Pin the WRONG side of the collar to the RIGHT side of the garment matching the seamlines.  Match the rectangle marking to the vee point on the neckline. ", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' The note says the illustrations show a front zipper. A blank row follows
                        ' before the list, and the collar is stitched, not basted, to the neck
                        ' seam.
                        Case eBackCollar.American_Staff
                            InsertNote("The front zipper closure is shown in the illustrations.  Construction and placement of the collar for other closures will look slightly different.  Be sure to match the center front and center back seams for all closures.", sBodyText)
                            InsertBlankRow(sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Press one long edge to the inside WRONG sides together.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise along the foldline.", sBodyText)
                            AppendListItem("Stitch the two short ends.", sBodyText)
                            AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the rectangle marking symbols to the shoulder seam, the diamond marking symbols to center front, and the circle markings with center back and stitch to the neck seam.", sBodyText)
                            AppendListItem("DO NOT trim the seam allowances at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Both polo collars add a final pressing and topstitching step that
                        ' depends on the neckline facing, which is applied after this step.
                        Case eBackCollar.Uniform_Cardigan_Polo, eBackCollar.Uniform_Polo
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of one half of the collar as shown.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise along the foldline.", sBodyText)
                            AppendListItem("Stitch the two short ends.", sBodyText)
                            AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the collar to the neck seam matching the marking symbols, center fronts and center backs.", sBodyText)
                            AppendListItem("DO NOT trim the seam allowances at this time.", sBodyText)
                            AppendListItem("After applying the neckline facing, press collar and topstitch close to neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Violinist and Victorian_Riding_Habit form a closed loop by joining the
                        ' short ends. They are stitched and serged at the neck seam here rather
                        ' than basted, so no facing step is needed for them.
                        Case eBackCollar.Violinist, eBackCollar.Victorian_Riding_Habit
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold collar in half matching short ends and stitch short ends.", sBodyText)
                            AppendListItem("Trim the seam, apply desired seam finish, and press the seam.", sBodyText)
                            AppendListItem("With WRONG sides together, fold collar in lengthwise along the foldline matching the raw edges and press.", sBodyText)
                            AppendListItem("Fold the collar in half along the seam line and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the marking symbols.  Match the diamond marking symbols to garment center front.", sBodyText)
                            AppendListItem("Stitch the collar along the neck seam.", sBodyText)
                            AppendListItem("Serge or overcast the seam allowances and press the collar up and the seam allowances down.", sBodyText)
                            AppendListItem("Stitch the garment close to the collar seam to hold seams down.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Flat_Raglan_Neck has three lists. Only a High_V_neck or Slight_Vee front
                        ' with no front closure (None, not Hiding_Buttons) gets the staystitch and
                        ' clip steps for pivoting at the vee. Any other closure on those
                        ' necklines, and every other neckline, gets the same seven-step
                        ' stretch-to-fit list.
                        Case eBackCollar.Flat_Raglan_Neck
                            Select Case udtStyle.FNeckline
                                Case eFrontNecklineStyle.High_V_neck, eFrontNecklineStyle.Slight_Vee
                                    Select Case udtStyle.UClosure
                                        Case eFrontClosureStyles.None
                                            SetListCounter(True, sColSpan, sBodyText)
                                            AppendListItem("With RIGHT SIDES together, fold collar in half matching short ends and stitch short ends.", sBodyText)
                                            AppendListItem("Trim the seam allowances.", sBodyText)
                                            AppendListItem("With WRONG sides together, fold collar in lengthwise along the foldline matching the raw edges and press.", sBodyText)
                                            AppendListItem("Staystitch the neckline edge.", sBodyText)
                                            AppendListItem("Clip the neckline seam to the staystitching at the point of the vee.", sBodyText)
                                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the marking symbols.", sBodyText)
                                            AppendListItem("Spread the neckline out flat and pin the point of the collar staystitching to the point of the neckline staystitching.", sBodyText)
                                            AppendListItem("Stretch the collar to fit the neck seam between the markings and stitch the collar.", sBodyText)
                                            AppendListItem("Serge or overcast the seam allowances and press the collar up and the seam allowances down.", sBodyText)
                                            AppendListItem("Stitch the garment close to the collar seam to hold seams down.", sBodyText)
                                            CreateNumberedList(sBodyText)
                                        ' Text identical to the Case Else of the outer Select
                                        ' below. A change to one of them must be made in the other
                                        ' to keep the two routes consistent.
                                        Case Else
                                            SetListCounter(True, sColSpan, sBodyText)
                                            AppendListItem("With RIGHT SIDES together, fold collar in half matching short ends and stitch short ends.", sBodyText)
                                            AppendListItem("Trim the seam, apply desired seam finish, and press the seam.", sBodyText)
                                            AppendListItem("With WRONG sides together, fold collar in lengthwise along the foldline matching the raw edges and press.", sBodyText)
                                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the marking symbols.  The diamond symbols mark center front.", sBodyText)
                                            AppendListItem("Stretch the collar to fit the neck seam between the markings and stitch the collar.", sBodyText)
                                            AppendListItem("Serge or overcast the seam allowances and press the collar up and the seam allowances down.", sBodyText)
                                            AppendListItem("Stitch the garment close to the collar seam to hold seams down.", sBodyText)
                                            CreateNumberedList(sBodyText)
                                    End Select
                                Case Else
                                    SetListCounter(True, sColSpan, sBodyText)
                                    AppendListItem("With RIGHT SIDES together, fold collar in half matching short ends and stitch short ends.", sBodyText)
                                    AppendListItem("Trim the seam, apply desired seam finish, and press the seam.", sBodyText)
                                    AppendListItem("With WRONG sides together, fold collar in lengthwise along the foldline matching the raw edges and press.", sBodyText)
                                    AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the marking symbols.  The diamond symbols mark center front.", sBodyText)
                                    AppendListItem("Stretch the collar to fit the neck seam between the markings and stitch the collar.", sBodyText)
                                    AppendListItem("Serge or overcast the seam allowances and press the collar up and the seam allowances down.", sBodyText)
                                    AppendListItem("Stitch the garment close to the collar seam to hold seams down.", sBodyText)
                                    CreateNumberedList(sBodyText)
                            End Select

                        ' Legionnaire has no staystitching step. It is folded, stretched to fit
                        ' and serged like the ribbing collars, so it is stitched rather than
                        ' basted.
                        Case eBackCollar.Legionnaire
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("With WRONG sides together, fold collar in half lengthwise along the foldline matching the raw edges and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the marking symbols and center front.", sBodyText)
                            AppendListItem("Stretch the collar to fit the neck seam between the markings and stitch the collar.", sBodyText)
                            AppendListItem("Serge or overcast the seam allowances and press the collar up and the seam allowances down.", sBodyText)
                            AppendListItem("Stitch the garment close to the collar seam to hold seams down.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Archers_Stand leaves the collar open between the center-front diamonds
                        ' and sews only that section to the neck seam, after clipping to
                        ' reinforcement stitches. The reinforcement length comes from
                        ' SetUnitTextPositions with a whole-number and a decimal string.
                        Case eBackCollar.Archers_Stand
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " along the seam line on each side of the center front markings.", sBodyText)
                            AppendListItem("Clip to the reinforcement stitches at the diamond center front markings.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar facing to the collar and stitch around the collar as shown leaving the section open between the diamond center front markings.", sBodyText)
                            AppendListItem("Trim the seam allowances and clip the corners.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the rectangle marking symbols to the shoulder seams, the diamond center front markings and center back.", sBodyText)
                            AppendListItem("Stitch the collar in place along the neck seam between the diamond center front markings.", sBodyText)
                            AppendListItem("DO NOT trim the seam allowance at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Mandarin_Back follows the same open-section method as Archers_Stand, but
                        ' the opening and stitching are bounded by center-back and filled circle
                        ' markings.
                        Case eBackCollar.Mandarin_Back
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " along the seam line on each side of the center back markings.", sBodyText)
                            AppendListItem("Clip to the reinforcement stitches at the filled circle markings.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch around the collar as shown leaving the section open between the filled rectangle center back markings.", sBodyText)
                            AppendListItem("Trim the seam allowances and clip the corners.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the neck seam matching the rectangle marking symbols to the shoulder seams, the diamond center front markings and center back.", sBodyText)
                            AppendListItem("Stitch the collar in place along the neck seam between the filled circle markings.", sBodyText)
                            AppendListItem("DO NOT trim the seam allowance at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Henley_Tab writes four labelled lists: stitch the tab, make the binding,
                        ' attach it, and finish the tab. After CollarPics it is also the only
                        ' collar that gets a further Neckline Binding step from SewBindingCollar.
                        Case eBackCollar.Henley_Tab
                            InsertNote("If you have not sewn the Henley before, we highly recommend that you practice on scrap fabric first.", sBodyText)
                            InsertBlankRow(sBodyText)

                            InsertStepLabel("Stitch the Tab", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the placket opening at the center front of the garment.", sBodyText)
                            AppendListItem("Clip diagonally into each corner to the staystitching.", sBodyText)
                            AppendListItem("Apply interfacing on one half of the each placket.", sBodyText)
                            AppendListItem("With WRONG sides together, fold under one long edge of each placket and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin each placket to the placket opening matching the seam lines with the staystitching.", sBodyText)
                            AppendListItem("Stitch in place just to the bottom seam line of the placket and back stitch.", sBodyText)
                            AppendListItem("Trim the seam allowances carefully and press all seam allowances of both plackets toward the center front.", sBodyText)
                            CreateNumberedList(sBodyText)

                            InsertStepLabel("Make the Binding", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Turn under one long seam allowance on the binding and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold the binding in half lengthwise and stitch the short ends. Trim and clip the seam.  Cut corners diagonally.", sBodyText)
                            AppendListItem("Turn the binding right side out and press.", sBodyText)
                            CreateNumberedList(sBodyText)

                            InsertStepLabel("Attach the Binding", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            ' The binding is caught between each tab section folded back on
                            ' itself. This is why the binding's folded edge must stay free of the
                            ' neck seam so it can be slip stitched afterwards.
                            AppendListItem("Pin the binding to the RIGHT side of the garment along the neck seam, matching center fronts.  The center front edge of the collar will end at the center of each placket.  Be sure to keep the fold edge of the binding facing free of the neck seam.  Clip the garment neck seam where needed. ", sBodyText)
                            AppendListItem("Fold each tab section back on itself along the placket fold line and over the binding RIGHT SIDES together.  The folded edge of each placket should line along the staystitching of the placket opening.", sBodyText)
                            AppendListItem("Stitch the binding along the neck seam and across each tab section.", sBodyText)
                            AppendListItem("Trim and grade the neck seam allowances.", sBodyText)
                            AppendListItem("Turn the plackets right side out and press along the neck edge.", sBodyText)
                            AppendListItem("Slip stitch the folded edge of the collar facing to the neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                            InsertStepLabel("Finish the Tab", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("On the inside of the garment, slip stitch each placket along its folded edge over the stitching line.", sBodyText)

                            ' Lap direction depends only on gender. Men and Unisex lap LEFT over
                            ' RIGHT; every other value laps RIGHT over LEFT. The Tab_Collar branch
                            ' repeats the same rule.
                            Select Case udtStyle.Gender
                                Case eGender.Men, eGender.Unisex
                                    AppendListItem("On the outside of the garment, lap the LEFT placket over the RIGHT placket and push the bottom raw edges of the RIGHT placket to the inside of the garment.", sBodyText)
                                    AppendListItem("Pull the garment out of the way and match the bottom raw edges of the RIGHT placket with the remaining raw edge of the placket opening.", sBodyText)
                                    AppendListItem("Stitch across the bottom stitching line of the placket to secure the raw edges.", sBodyText)
                                    AppendListItem("On the outside of the garment, fold the bottom raw edges of the LEFT placket to the inside of the placket and press.  Top stitch in place", sBodyText)
                                    AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                                Case Else
                                    AppendListItem("On the outside of the garment, lap the RIGHT placket over the LEFT placket and push the bottom raw edges of the LEFT placket to the inside of the garment.", sBodyText)
                                    AppendListItem("Pull the garment out of the way and match the bottom raw edges of the LEFT placket with the remaining raw edge of the placket opening.", sBodyText)
                                    AppendListItem("Stitch across the bottom stitching line of the placket to secure the raw edges.", sBodyText)
                                    AppendListItem("On the outside of the garment, fold the bottom raw edges of the RIGHT placket to the inside of the placket and press.  Top stitch in place", sBodyText)
                                    AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                            End Select
                            CreateNumberedList(sBodyText)

                        ' Tab_Collar uses the same tab construction as Henley_Tab but makes and
                        ' attaches a faced collar instead of a binding. It is not followed by
                        ' SewBindingCollar.
                        Case eBackCollar.Tab_Collar
                            InsertNote("If you have not sewn the tab collar before, we highly recommend that you practice on scrap fabric first.", sBodyText)
                            InsertBlankRow(sBodyText)
                            InsertStepLabel("Make the Collar", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar facing, if desired.  If using ribbing for collar, omit this step.", sBodyText)
                            AppendListItem("Turn under neck edge of the collar facing along the seam line and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the collar facing leaving the neck seam open. Trim and clip the seam.  Cut corners diagonally.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            CreateNumberedList(sBodyText)

                            InsertStepLabel("Stitch the Tab", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the placket opening at the center front of the garment.", sBodyText)
                            AppendListItem("Clip diagonally into each corner to the staystitching.", sBodyText)
                            AppendListItem("Baste or iron on interfacing on one half of the each placket.  If using iron on interfacing, trim the seam allowances prior to application.", sBodyText)
                            AppendListItem("With WRONG sides together, fold under one long edge of each placket and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin each placket to the placket opening matching the seam lines with the staystitching.", sBodyText)
                            AppendListItem("Stitch in place just to the bottom seam line of the placket and back stitch.", sBodyText)
                            AppendListItem("Trim the seam allowances carefully and press all seam allowances of both plackets toward the center front.", sBodyText)
                            CreateNumberedList(sBodyText)

                            InsertStepLabel("Attach the Collar", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center fronts, center backs, and marking symbols.  Clip the garment neck seam where needed. The center front edge of the collar will end at the center of each placket.  Be sure to keep the fold edge of the collar facing free of the neck seam.", sBodyText)
                            AppendListItem("Fold each tab section back on itself along the placket fold line and over the collar RIGHT SIDES together.  The folded edge of each placket should line along the staystitching of the placket opening.", sBodyText)
                            AppendListItem("Stitch the collar along the neck seam and across each tab section.", sBodyText)
                            AppendListItem("Trim and grade the neck seam allowances.", sBodyText)
                            AppendListItem("Turn the plackets right side out and press along the neck edge.", sBodyText)
                            AppendListItem("Slip stitch the folded edge of the collar facing to the neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                            InsertStepLabel("Finish the Tab", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("On the inside of the garment, slip stitch each placket along its folded edge over the stitching line.", sBodyText)
                            Select Case udtStyle.Gender
                                Case eGender.Men, eGender.Unisex
                                    AppendListItem("On the outside of the garment, lap the LEFT placket over the RIGHT placket and push the bottom raw edges of the RIGHT placket to the inside of the garment.", sBodyText)
                                    AppendListItem("Pull the garment out of the way and match the bottom raw edges of the RIGHT placket with the remaining raw edge of the placket opening.", sBodyText)
                                    AppendListItem("Stitch across the bottom stitching line of the placket to secure the raw edges.", sBodyText)
                                    AppendListItem("On the outside of the garment, fold the bottom raw edges of the LEFT placket to the inside of the placket and press.  Top stitch in place", sBodyText)
                                    AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                                Case Else
                                    AppendListItem("On the outside of the garment, lap the RIGHT placket over the LEFT placket and push the bottom raw edges of the LEFT placket to the inside of the garment.", sBodyText)
                                    AppendListItem("Pull the garment out of the way and match the bottom raw edges of the LEFT placket with the remaining raw edge of the placket opening.", sBodyText)
                                    AppendListItem("Stitch across the bottom stitching line of the placket to secure the raw edges.", sBodyText)
                                    AppendListItem("On the outside of the garment, fold the bottom raw edges of the RIGHT placket to the inside of the placket and press.  Top stitch in place", sBodyText)
                                    AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                            End Select
                            CreateNumberedList(sBodyText)

                        ' Hood and Classic_Hood share their steps except the last, where the
                        ' classic hood is gathered to fit the neck seam before basting.
                        Case eBackCollar.Hood
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the two hood sections along the center back and over head seam.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("Make worked buttonholes or apply grommets at circle markings for drawstring openings.", sBodyText)
                            AppendListItem("Open the hood out and press the seam allowance along the front edge that goes around the head to the inside WRONG sides together.", sBodyText)
                            AppendListItem("Press under the front edge again along the foldline to create the drawstring casing.  Stitch close to the folded edge.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the hood to the neck seam matching the rectangle markings with the shoulder seams and the center front and center backs.", sBodyText)
                            AppendListItem("Baste the hood to the neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' The double hood is built as a shell and a lining. The interfaced visor
                        ' is basted between them, and the two are stitched together around the
                        ' front before the hood is basted to the neck seam.
                        Case eBackCollar.Double_Hood_with_Visor
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the hood center sections to the left and RIGHT SIDES of the hood.", sBodyText)
                            AppendListItem("Repeat for hood lining.", sBodyText)
                            AppendListItem("Attach grommets or buttonholes in the lining where marked for the drawstring.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("Open the hood out and press the seam allowance along the front edge that goes around the head to the inside WRONG sides together.", sBodyText)
                            AppendListItem("Apply interfacing to the optional visor.", sBodyText)
                            AppendListItem("With RIGHT SIDES together stitch the visor to the visor facing.", sBodyText)
                            AppendListItem("Trim and clip the seam allowances.  Turn right side out and press.", sBodyText)
                            AppendListItem("Baste the visor to the hood matching the marking symbols.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the hood lining to the hood matching the marking symbols.", sBodyText)
                            AppendListItem("Stitch around the lining leaving the neck edge open.", sBodyText)
                            AppendListItem("Stitch around the hood opening to create the drawstring casing.", sBodyText)
                            AppendListItem("Baste the hood to the neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                        Case eBackCollar.Classic_Hood
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the two hood sections along the center back and over head seam.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("Make worked buttonholes or apply grommets at circle markings for drawstring openings.", sBodyText)
                            AppendListItem("Open the hood out and press the seam allowance along the front edge that goes around the head to the inside WRONG sides together.", sBodyText)
                            AppendListItem("Press under the front edge again along the foldline to create the drawstring casing.  Stitch close to the folded edge.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the hood to the neck seam matching the rectangle markings with the shoulder seams and the center front and center backs.", sBodyText)
                            AppendListItem("Pull the basting stitches up to gather the hood to fit the neck seam.  Baste the hood to the neck seam.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Reefer mentions clipping at the vee only for a center front cut on the
                        ' fold. Otherwise it follows the separate-pieces faced collar steps.
                        Case eBackCollar.Reefer
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.  If the center front seam is cut on the fold, clip to the staystitching at the point of the vee.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of each collar facing.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch each collar to each collar facing leaving the neck seam open. Trim and clip the seam.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center fronts, center backs, and the rectangle markings to the garment shoulder seams.  Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Sailor_Inset is one long list covering the collar, a removable inset
                        ' held by snaps once the neckline facings are on, and a tie ring.
                        ' SetUnitTextPositions supplies both the reinforcement length and the tie
                        ' ring seam widths.
                        Case eBackCollar.Sailor_Inset
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam and clip to the staystitching at the point of the vee.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)
                            AppendListItem("Stitch reinforcement stitches about " & SetUnitTextPositions("1", "2.5") & " on each side of the circle markings and clip just to the stitching on each collar and collar facing.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin and stitch each collar to each collar facing leaving the neck seam open between the circle markings. Trim and clip the seam allowances.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch the outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center fronts with the circle markings, center backs, and the rectangle markings to the garment shoulder seams.  Clip the garment neck seam where needed.", sBodyText)
                            AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the collar inset, if desired.", sBodyText)
                            AppendListItem("With WRONG sides together, fold the inset collar at the marked foldline and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of inset collar, if desired.", sBodyText)
                            AppendListItem("Serge or overcast the remaining raw edges to finish them.  DO NOT trim the seam allowances.", sBodyText)
                            AppendListItem("After the neckline facings have been applied to the neck seam, position the inset collar where desired and stitch snaps in each corner and corresponding snaps on the neckline facings to hold the inset in place.", sBodyText)
                            AppendListItem("Fold the tie ring in half lengthwise and stitch the long end " & SetUnitTextPositions("1/4", "0.6") & " from the raw edge.", sBodyText)
                            AppendListItem("Trim the seam, turn right side out and press the tie ring such that the seam is in the middle of the tie ring and the folds are to the outside.", sBodyText)
                            AppendListItem("Fold the tie ring in half with the seam on the outside matching the two short ends.", sBodyText)
                            AppendListItem("Stitch the short ends with a " & SetUnitTextPositions("1/4", "0.6") & " seam allowance.  Trim and finish the seam allowances.", sBodyText)
                            AppendListItem("Turn the tie ring right side out.", sBodyText)
                            AppendListItem("Slip the tie ring over the collar ties and secure in place.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Safari and Uniform_Cardigan are shoulder-covering collars assembled from
                        ' front and back pieces. They differ only in the placket interfacing strip
                        ' and the final closure, hook and eye or frog versus buttons. Both are
                        ' also in the placket note list above.
                        Case eBackCollar.Safari
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the collar front to the collar back along the shoulder and side seams.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the collar front facing to the collar back facing along the shoulder and side seams.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar facing to the collar matching the seam lines and centers.", sBodyText)
                            AppendListItem("Stitch around the front and back collar along the neckline, center front, and hemline seams leaving an opening for turning.", sBodyText)
                            AppendListItem("Trim the seams and clip the corners diagonally.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Stitch opening closed.", sBodyText)
                            AppendListItem("Attach a large hook and eye or frog closure at center front.", sBodyText)
                            CreateNumberedList(sBodyText)

                        Case eBackCollar.Uniform_Cardigan
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("Apply a strip of interfacing to the front button placket.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the collar front to the collar back along the shoulder and side seams.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, stitch the collar front facing to the collar back facing along the shoulder and side seams.", sBodyText)
                            AppendListItem("Apply any desired seam finish and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar facing to the collar matching the seam lines and centers.", sBodyText)
                            AppendListItem("Stitch around the front and back collar along the neckline, center front, and hemline seams leaving an opening for turning.", sBodyText)
                            AppendListItem("Trim the seams and clip the corners diagonally.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Stitch opening closed.", sBodyText)
                            AppendListItem("Attach buttons and buttonholes along the button placket at center front.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Side_Drape_Collar stitches only one layer of its neck edge to the
                        ' garment between the circle markings. Both seam allowances are then
                        ' tucked inside the collar and the opening is closed by hand.
                        Case eBackCollar.Side_Drape_Collar
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("Clean finish the outside edge of the side drape except for the neck seam.", sBodyText)
                            AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") & " along the seam line on each side of the circle markings.", sBodyText)
                            AppendListItem("Clip to the reinforcement stitches at the circle markings.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch around the collar as shown leaving the section open between the circle markings.", sBodyText)
                            AppendListItem("Trim the seam allowances and clip the corners.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the ONE collar seam to the neck seam matching the circle marking symbols.", sBodyText)
                            AppendListItem("Stitch along the seam line between the circle markings making certain not to catch the other neck seam allowance.", sBodyText)
                            AppendListItem("Trim the seam allowance.", sBodyText)
                            AppendListItem("Turn both neck seam allowances to the inside of the collar and stitch the opening closed.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Both jabot styles are clean finished or serged rather than faced, and
                        ' are basted to the neckline by matching diamond and rectangle markings.
                        Case eBackCollar.Flat_Jabot, eBackCollar.Vee_Jabot
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("Clean finish the outside edge of the collar and jabot or apply decorative serger stitches, as desired.", sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the neckline seam matching the diamond and rectangle markings.", sBodyText)
                            AppendListItem("Baste along the neckline seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' Flat_Ties interfaces only the collar portion and leaves the tie ends
                        ' uninterfaced. It is clipped at the center-front diamonds before turning
                        ' and stitched, not basted, to the neck seam.
                        Case eBackCollar.Flat_Ties
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the COLLAR facing.  DO NOT interface the tie ends.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar to the collar facing.", sBodyText)
                            AppendListItem("Stitch the collar along the seam lines leaving the neck seam open.", sBodyText)
                            AppendListItem("Trim the seam allowances.  Cut the corners diagonally and clip any curves.  Clip to the seam line at the center front diamond markings.", sBodyText)
                            AppendListItem("Turn the collar right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the both raw edges of the COLLAR neck seam to the RIGHT side of the garment along the neck seam matching diamond and rectangle markings. ", sBodyText)
                            AppendListItem("Stitch the collar along the neck seam.  DO NOT trim the seam allowances at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                        ' The three fabric tie variants share one list. The collar and the facing
                        ' are each joined at center back to a tie end, then layered and stitched.
                        ' The neck edge is attached along the RIGHT FRONT.
                        Case eBackCollar.Fab_Ties_Step1, eBackCollar.Crossed_Fab_Ties_Step1, eBackCollar.Strapped_Fab_Ties_Step1
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                            AppendListItem("Apply interfacing to the WRONG side of the COLLAR facing.  Do not interface the tie end.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar at center back to one tie end at center back and stitch along the short side.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar facing at center back to the other tie end at center back and stitch along the short side.", sBodyText)
                            AppendListItem("Trim the seam allowances and press.", sBodyText)
                            AppendListItem("With RIGHT SIDES together, pin the collar and tie end to the collar facing.", sBodyText)
                            AppendListItem("Stitch the collar and tie end along the seam lines from the center front around to the shoulder seam at the neck edge.   Leave the neck seam open.", sBodyText)
                            AppendListItem("Trim the seam allowances.  Cut the corners diagonally and clip any curves.  The the shoulder seam at neckline to the stitching line.", sBodyText)
                            AppendListItem("Turn the collar and tie end right side out and press.", sBodyText)
                            AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                            AppendListItem("Pin the both raw edges of the COLLAR neck seam to the RIGHT side of the garment along the neck seam on the RIGHT FRONT, matching diamond markings to center front and the shoulder seam markings. ", sBodyText)
                            AppendListItem("Stitch the collar along the neck seam.  DO NOT trim the seam allowances at this time.", sBodyText)
                            CreateNumberedList(sBodyText)

                    End Select

                    '================================================================================================

                    CollarPics(sBodyText)

                    ' PLACE BINDING FINISH INSTRUCTIONS
                    If udtStyle.CollarStyle = eBackCollar.Henley_Tab Then

                        ' Henley_Tab alone gets a second titled step for its binding. This branch
                        ' is reached only when the front closure is neither band closure, so
                        ' SewBindingCollar's own band-closure test is false here and it writes the
                        ' binding list itself.
                        SewBindingCollar(sBodyText)

                    End If

            End Select
        End If

    End Sub

    ''' <summary>
    ''' Writes a two-list step for collars on open back necklines. sInnerShoulder names which neck
    ''' half of the collar facing is interfaced, and bFacing chooses between a basted collar for a
    ''' later facing and a collar that closes over its own seam.
    ''' </summary>
    Friend Sub SewOpenNeckCollars(ByRef sBodyText As String)

        Dim sInnerShoulder As String = ""

        ' bFacing starts True, and only the Children garment type turns it off. Turning it off
        ' adds a press-under step, replaces basting with a stitch, press and stitch closure, and
        ' switches both images to the NoFacing files.
        Dim bFacing As Boolean = True

        ' need ot determine which inner neck shoulder is open.

        If giGarmentType = eGarmentTypes.Children Then
            bFacing = False ' kids sewn collar style will show the the no facing and finishing period
        End If

        ' The front check runs after the back check, so when both lists match, sInnerShoulder ends
        ' as "Front". If neither matched it would stay empty and the first item would read "the
        ' neck". The caller shown passes only listed back necklines, so it is at least "Back".
        Select Case udtStyle.BNeckline

            Case eBackNeckline.Slight_Scoop, eBackNeckline.Wide_Slight_Scoop, eBackNeckline.Slight_Vee, eBackNeckline.Wide_Slight_Vee,
                         eBackNeckline.Off_Shoulder, eBackNeckline.Sari_Blouse_One_Shoulder, eBackNeckline.Shirt_Neckline, eBackNeckline.Wide_Shirt_Neckline,
                         eBackNeckline.Widened_V_Neck_Latern, eBackNeckline.Inset_Sailor,
                         eBackNeckline.Shawl, eBackNeckline.Tie_Ribbon_Halter, eBackNeckline.Rolled_Boat, eBackNeckline.Buttoned_Boat,
                         eBackNeckline.Wide_Buttoned_Boat
                sInnerShoulder = "Back"
        End Select
        Select Case udtStyle.FNeckline
            Case eFrontNecklineStyle.High_V_neck, eFrontNecklineStyle.Slight_Vee, eFrontNecklineStyle.Scoop_Witheld_Optional_Vee, eFrontNecklineStyle.Portrait, eFrontNecklineStyle.Sailor, eFrontNecklineStyle.Scoop_high_with_optional_witheld, eFrontNecklineStyle.Transitional,
                         eFrontNecklineStyle.Shawl, eFrontNecklineStyle.Individual_Draft_Deep, eFrontNecklineStyle.Individual_Draft_Shallow, eFrontNecklineStyle.Notched, eFrontNecklineStyle.Deep_Notched, eFrontNecklineStyle.Boat, eFrontNecklineStyle.Bertha, eFrontNecklineStyle.Wide_Deep_Notched, eFrontNecklineStyle.Wide_Boat
                sInnerShoulder = "Front"
        End Select

        '================================================================================================
        'colar introduction
        sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "") ' needed for drawing names
        ' Same title scheme as the main route: the collar display text plus " Collar", set before
        ' the counter is incremented and the title inserted.
        sStepTitle = udtStyleText.CollarStyle & " Collar"

        giStepCounter += 1  ' collar prep instructions
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Prepare the Collar", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The interfacing target comes from sInnerShoulder. For example, a listed front neckline
        ' gives "...the Front neck of the collar facing."
        AppendListItem("Apply interfacing to the WRONG side of the " & sInnerShoulder & " neck of the collar facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the collar facing to the collar leaving the neck seam open between the shoulder markings.", sBodyText)
        AppendListItem("Trim the seams and cut the corners diagonally.", sBodyText)
        AppendListItem("Clip the seam allowances at the shoulder markings.", sBodyText)
        ' Without a facing, one neck seam allowance is pressed under before turning. The stitching
        ' step further down folds that edge over the seam line to close the collar.
        If bFacing = False Then
            AppendListItem("Press under one seam allowance along the neck edge between the shoulder markings.", sBodyText)
        End If
        AppendListItem("Turn the collar right side out and press.", sBodyText)
        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam matching center back, center front, and shoulder markings.  Clip the garment neck seam where needed.", sBodyText)
        If bFacing = False Then
            AppendListItem("Stitch the collar to the neck seam between the shoulder markings.", sBodyText)
            AppendListItem("Press the collar up and the seam allowances to the inside.", sBodyText)
            AppendListItem("Stitch the folded edge of the neck seam over the stitch line to close the collar.", sBodyText)
        Else
            AppendListItem("Baste the collar to the neck seam between the shoulder markings.", sBodyText)
        End If
        CreateNumberedList(sBodyText)
        '================================================================================================
        ' place stay staystich 
        PlaceStaystitching()

        '===============================================================================================================================================================================================
        'Place image [pic], caption, Collar Marketing Legend
        If bFacing = True Then
            ' The path joins the guide sheet image root, a folder, the prefix "Make" or "NC",
            ' "Open", the space-free collar token and a suffix. A token of "Sham" with a facing
            ' gives COLLARS\MAKE\MakeOpenShamCollar.png, then COLLARS\NC\NCOpenShamCollar.png. The
            ' NC folder is used whatever the front closure.
            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & "Open" & sCollarStyle & "Collar.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NC" & "Open" & sCollarStyle & "Collar.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        Else
            ' The no-facing branch appends "NoFacing" before ".png". For example, the token "Sham"
            ' gives COLLARS\MAKE\MakeOpenShamCollarNoFacing.png and
            ' COLLARS\NC\NCOpenShamCollarNoFacing.png.
            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & "Open" & sCollarStyle & "CollarNoFacing.png"
            PlaceImageWithCaptionAbove(sImageName, "")
            InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NC" & "Open" & sCollarStyle & "CollarNoFacing.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If

    End Sub


    ''' <summary>
    ''' Writes the collar band step: a preparation list common to all band collars, then one of two
    ''' attachment lists chosen by whether the front closure is a band closure. The images are
    ''' chosen by the same test, so lists and pictures stay paired.
    ''' </summary>
    Friend Sub SewCollarBand(ByRef sBodyText As String)

        '  there are collars going into one-piece collars, and some that are straight with no seams. 
        '  sCollarStyle is the style of the collar itself 

        sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "")
        ' sFClosure is read only in the band-closure image branch at the end, where it names both
        ' the folder and the file prefix.
        sFClosure = GetGSFrontClosureAbbr()
        sFNeck = GetGSFNeckAbbr()

        sStepTitle = udtStyleText.CollarStyle & " Collar"
        giStepCounter += 1  ' collar prep instructions
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' Same back-closure placket note test as in CollarGuideSheet and SewBPCollars. The three
        ' copies must be kept in step.
        Select Case udtStyle.BClosure
            Case eBackClosure.Zipper, eBackClosure.Buttons, eBackClosure.Hookandloop_tape, eBackClosure.Overlap

                Select Case udtStyle.CollarStyle
                    Case eBackCollar.Uniform_Cardigan, eBackCollar.Safari, eBackCollar.Side_Drape_Collar, eBackCollar.Flat_Jabot, eBackCollar.Vee_Jabot, eBackCollar.Triangular_Tie, eBackCollar.Flat_Ties

                        InsertNote(" This style has a " & udtStyleText.BClosure & " closure. The collar has been drafted with an opening at center back and an overlap placket for buttons, snaps or hook and loop tape.  The placket can be trimmed off and the collar left open at the center back, if desired.  Finish the center back seam as desired.", sBodyText)

                        InsertBlankRow(sBodyText)
                End Select
        End Select
        InsertStepLabel("Prepare the Collar", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch the neck seam.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the collar facing.  Miter the corners of the interfacing at the collar points to reduce bulk.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the collar facing to the collar leaving the neck seam open.  Stitch diagonally across the collar points for a couple of stitches to reduce bulk. Trim the seam and cut the corners diagonally.", sBodyText)
        AppendListItem("Turn the collar right side out and press.", sBodyText)
        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        '================================================================================================

        Select Case udtStyle.UClosure
            ' With a band closure, the collar is sandwiched between two band pieces, one with its
            ' lower edge pressed under. The band is then stitched to the neck with that pressed
            ' edge left free and edge stitched over the seam, so the neck is finished here.
            Case eFrontClosureStyles.Bands_of_Buttons, eFrontClosureStyles.Casual_Sports ' can never be a band with no front band, so keying on band closures should be fine.

                InsertStepLabel("Stitch Collar to Collar Band", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Apply interfacing to the WRONG side of one collar band section.", sBodyText)
                AppendListItem("On the other collar band section, turn up the bottom edge along the seam line and press easing in any fullness.  Trim the seam.", sBodyText)
                AppendListItem("Pin the open edge of the collar to the collar band matching the marking symbols.", sBodyText)
                AppendListItem("Pin the other collar band section over the collar sandwiching the collar between the two collar bands.", sBodyText)
                AppendListItem("Stitch around the collar band leaving the neck edge open. Trim and clip the seams.", sBodyText)
                AppendListItem("Turn the collar band right side out and press.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Stitch Collar Band to Neck Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Pin the collar band to the RIGHT side of the garment along the neck seam, matching the marking symbols and clipping the garment neck seam where needed.", sBodyText)
                AppendListItem("Stitch the collar band to the neck seam keeping the pressed edge free.", sBodyText)
                AppendListItem("Trim and clip the seam allowances and press seam toward the collar band.", sBodyText)
                AppendListItem("Pin the pressed edge of the collar band over the neck seam and edge stitch around the collar band.", sBodyText)
                CreateNumberedList(sBodyText)
                '================================================================================================
            Case Else

                ' Without a band closure, the band is made in one combined step and only basted to
                ' the neck seam, leaving the neck finish to later steps.
                InsertStepLabel("Stitch Collar to Collar Band", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Apply interfacing to the WRONG side of one collar band section.", sBodyText)
                AppendListItem("Pin the non-interfaced side of collar to the interfaced side of the collar band matching the center fronts and marking symbols and clipping the neck seam where necessary. Pin the non-interfaced collar band over the collar sandwiching the collar between the two collar bands. Stitch around the collar band leaving neck edge open. Trim and clip the seam.", sBodyText)
                AppendListItem("Turn the collar band right side out and press.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Stitch Collar Band to Neck Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching center backs, diamond markings to center fronts, and the rectangle markings to the garment shoulder seams.  Clip the garment neck seam where needed.", sBodyText)
                AppendListItem("Baste the collar to the neck seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select
        '================================================================================================
        PlaceStaystitching()

        ' Image choice follows the list choice above. Band closures use a MakeBP image for this
        ' collar plus one from the closure folder: a token of "Sham" and a closure abbreviation of
        ' "X" give COLLARS\X\XShamCollar.png. Otherwise two fixed dress-shirt images are used
        ' whatever the collar style.
        Select Case udtStyle.UClosure
            Case eFrontClosureStyles.Bands_of_Buttons, eFrontClosureStyles.Casual_Sports ' can never be a band with no front band, so keying on band closures should be fine.

                '===============================================================================================================================================================================================
                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBP" & sCollarStyle & "Collar.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            Case Else
                '===============================================================================================================================================================================================

                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeDressShirtCollar.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "COLLARS\SNG\SNGDressShirtCollar.png"
                PlaceImageWithCaptionAbove(sImageName, "")

        End Select

    End Sub

    ''' <summary>
    ''' Writes the collar step for band front closures, whether reached from CollarGuideSheet or
    ''' from SewBindingCollar. It maps several collar styles to shared image tokens, writes lists
    ''' for the collar groups it knows, and ends with a make image and one from the BP folder.
    ''' </summary>
    Friend Sub SewBPCollars(ByRef sBodyText As String)

        ' these collars could be done in a BPIC. Level on difficulty and the understanding they would never be typicaly be done in IC.

        sFNeck = GetGSFNeckAbbr()
        sFClosure = GetGSFrontClosureAbbr()

        ' Three shirt-type styles share the token "Shirt" and Cut_on_Band becomes "CutOnBand". Any
        ' other style falls back to its display text with spaces removed.
        Select Case udtStyle.CollarStyle
            Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Gathered_Classic
                sCollarStyle = "Shirt"
            Case eBackCollar.Cut_on_Band
                sCollarStyle = "CutOnBand"
            Case Else
                sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "")
        End Select

        ' This override runs after the mapping, so Double_stitched on a Band front neckline uses
        ' the "BindingGathered" images. With any other neckline, Double_stitched keeps its
        ' display-text token.
        If udtStyle.FNeckline = eFrontNecklineStyle.Band And udtStyle.CollarStyle = eBackCollar.Double_stitched Then
            sCollarStyle = "BindingGathered"
        End If

        sStepTitle = udtStyleText.CollarStyle & " Collar"
        giStepCounter += 1  ' collar prep instructions
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        '================================================================================================                    
        ' determines whether or not closure is a zipper to insert note about cutting off the placket

        Select Case udtStyle.BClosure
            ' Same back-closure placket note as the other two routes. The note is written before
            ' any list, straight after the title.
            Case eBackClosure.Zipper, eBackClosure.Buttons, eBackClosure.Hookandloop_tape, eBackClosure.Overlap

                Select Case udtStyle.CollarStyle
                    Case eBackCollar.Uniform_Cardigan, eBackCollar.Safari, eBackCollar.Side_Drape_Collar, eBackCollar.Flat_Jabot, eBackCollar.Vee_Jabot, eBackCollar.Triangular_Tie, eBackCollar.Flat_Ties

                        InsertNote(" This style has a " & udtStyleText.BClosure & " closure. The collar has been drafted with an opening at center back and an overlap placket for buttons, snaps or hook and loop tape.  The placket can be trimmed off and the collar left open at the center back, if desired.  Finish the center back seam as desired.", sBodyText)
                        InsertBlankRow(sBodyText)
                End Select
        End Select

        '================================================================================================
        Select Case udtStyle.CollarStyle

            ' Double_stitched is written as a single neckline binding list, without the "Prepare
            ' the Collar" and "Stitch Collar to Neck Seam" labels the other groups use.
            Case eBackCollar.Double_stitched

                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the neckline seam.", sBodyText)
                AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch both short ends.", sBodyText)
                AppendListItem("Trim the seams, press open, and turn the binding right side out and press.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline and stitch.", sBodyText)
                AppendListItem("Trim and grade the seam allowances clipping the curves, if necessary.", sBodyText)
                AppendListItem("Turn the binding to the inside and press.", sBodyText)
                AppendListItem("The binding can be slip stitched, blind stitched or top stitched, as desired.", sBodyText)
                CreateNumberedList(sBodyText)

            ' This group and the next carry identical text and are split only by case grouping.
            ' Each writes a prepare list and an attach list in which the collar facing's pressed
            ' edge is top stitched over the neck seam, finishing it without a facing.
            Case eBackCollar.Flat_Classic, eBackCollar.Cut_on_Band, eBackCollar.Gathered_Dutch, eBackCollar.Torsion


                ' cannot saystitch neck seams until band facing is pinned.

                InsertStepLabel("Prepare the Collar", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the neck seam.", sBodyText)
                AppendListItem("Apply interfacing to the WRONG side of one collar piece.", sBodyText)
                AppendListItem("On the collar facing, turn up the bottom edge along the seam line and trim the seam.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the collar sections matching the marking symbols. ", sBodyText)
                AppendListItem("Stitch around the collar leaving neck edge open.", sBodyText)
                AppendListItem("Trim and clip the seam.", sBodyText)
                AppendListItem("Turn the collar right side out and press.", sBodyText)
                CreateNumberedList(sBodyText)
                InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching the marking symbols and center front and center back seams. Clip the garment neck seam where needed.", sBodyText)
                AppendListItem("Stitch the collar to the neck seam keeping the pressed edge free.", sBodyText)
                AppendListItem("Trim and clip the seam allowances and press seam toward the collar.", sBodyText)
                AppendListItem("Pin the pressed edge of the collar over the neck seam and top stitch close to the folded edge.", sBodyText)
                CreateNumberedList(sBodyText)

            ' Same two lists as the group above. Editing one does not change the other.
            Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Shirt_Dutch, eBackCollar.Standing_Pleated_Dutch, eBackCollar.Gathered_Classic

                ' cannot saystitch neck seams until band facing is pinned.

                InsertStepLabel("Prepare the Collar", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the neck seam.", sBodyText)
                AppendListItem("Apply interfacing to the WRONG side of one collar piece.", sBodyText)
                AppendListItem("On the collar facing, turn up the bottom edge along the seam line and trim the seam.", sBodyText)
                AppendListItem("With RIGHT SIDES together, pin the collar sections matching the marking symbols. ", sBodyText)
                AppendListItem("Stitch around the collar leaving neck edge open.", sBodyText)
                AppendListItem("Trim and clip the seam.", sBodyText)
                AppendListItem("Turn the collar right side out and press.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching the marking symbols and center front and center back seams. Clip the garment neck seam where needed.", sBodyText)
                AppendListItem("Stitch the collar to the neck seam keeping the pressed edge free.", sBodyText)
                AppendListItem("Trim and clip the seam allowances and press seam toward the collar.", sBodyText)
                AppendListItem("Pin the pressed edge of the collar over the neck seam and top stitch close to the folded edge.", sBodyText)
                CreateNumberedList(sBodyText)

                '================================================================================================
                ' the instructions for other collars will be similar

            Case eBackCollar.Banded_Gathers

                ' On this route the WRONG side of the gathered collar is pinned to the garment's
                ' RIGHT side. The main route pins the collar to the RIGHT side without naming a
                ' collar side.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the neck seam.", sBodyText)
                AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch both short ends.", sBodyText)
                AppendListItem("Trim the seams, turn the collar right side out and press.", sBodyText)
                AppendListItem("Baste two rows of gathering stitches along the neck seam of the collar.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                AppendListItem("Pin the WRONG side of the collar to the RIGHT side of the garment along the neck seam, matching center fronts and center backs.", sBodyText)
                AppendListItem("Pull up the gathering stitches to gather the collar evenly between each pinned section.", sBodyText)
                AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                AppendListItem("Baste the collar to the neck seam.  DO NOT trim the seam allowances at this point.", sBodyText)
                CreateNumberedList(sBodyText)

            ' Every caller shown reaches this method only with a band front closure, so the
            ' flounce here is always cut apart. On the main route it stays whole when there is no
            ' front closure or hiding buttons.
            Case eBackCollar.Flounce_Collar
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the neck seam.", sBodyText)
                AppendListItem("Cut the flounce apart along the marked cut line.", sBodyText)
                AppendListItem("Finish the  short raw edges and the outside edge, as desired.", sBodyText)
                AppendListItem("With the WRONG side of the flounce against the garment RIGHT SIDE, baste the flounce collar to the neck seam matching the center fronts and center backs.", sBodyText)
                AppendListItem("Clip the seam allowances but DO NOT trim the seam allowances at this point.", sBodyText)
                CreateNumberedList(sBodyText)

            ' There is no Case Else. A collar style not listed in this Select, such as
            ' Uniform_Polo, gets the title, the optional note and the images, with no instruction
            ' list.
            Case eBackCollar.Uniform_Cardigan_Polo
                InsertStepLabel("Prepare the Collar", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Staystitch the neck seam.", sBodyText)
                AppendListItem("Apply interfacing to the WRONG side of one half of the collar as shown.", sBodyText)
                AppendListItem("Press one long edge to the inside WRONG sides together.", sBodyText)
                AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise along the foldline.", sBodyText)
                AppendListItem("Stitch the two short ends.", sBodyText)
                AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
                AppendListItem("Turn the collar right side out and press.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Stitch Collar to Neck Seam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Pin the collar to the RIGHT side of the garment along the neck seam, matching the marking symbols. Clip the garment neck seam where needed.", sBodyText)
                AppendListItem("Stitch the collar to the neck seam keeping the pressed edge free.", sBodyText)
                AppendListItem("Trim and clip the seam allowances.", sBodyText)
                AppendListItem("Stitch the collar folded edge over the neckline seam.", sBodyText)
                CreateNumberedList(sBodyText)

        End Select

        '================================================================================================
        PlaceStaystitching()
        '===============================================================================================================================================================================================

        ' very few bp collars differentiated from closure
        Select Case udtStyle.CollarStyle
            ' Shirt-type styles use a fixed make image name. It equals what the Case Else would
            ' build from the "Shirt" token, MakeBPShirtCollar.png, and their second image is
            ' BP\BPShirtCollar.png.
            Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Gathered_Classic

                '===============================================================================================================================================================================================
                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBPShirtCollar.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "COLLARS\BP\BP" & sCollarStyle & "Collar.png"
                PlaceImageWithCaptionAbove(sImageName, "")

            ' Both names come from the token. For example, Cut_on_Band gives
            ' MAKE\MakeBPCutOnBandCollar.png and BP\BPCutOnBandCollar.png. Double_stitched on a
            ' Band neckline gives MakeBPBindingGatheredCollar.png and BPBindingGatheredCollar.png.
            Case Else
                '===============================================================================================================================================================================================

                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBP" & sCollarStyle & "Collar.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "COLLARS\BP\BP" & sCollarStyle & "Collar.png"
                PlaceImageWithCaptionAbove(sImageName, "")

        End Select

    End Sub

    ''' <summary>
    ''' Writes a separate "Neckline Binding" step. Band front closures are handed to SewBPCollars
    ''' instead. Otherwise it picks a binding token and closure folder, writes one list whose
    ''' wording depends on front closure, neckline, garment style text and collar, and places
    ''' matching images.
    ''' </summary>
    Friend Sub SewBindingCollar(ByRef sBodyText As String)

        ' sCollarBinding is the neckline  binding file in the line in the collars BP/make/Binding Gathered Collar.png

        If udtStyle.UClosure = eFrontClosureStyles.Bands_of_Buttons Or udtStyle.UClosure = eFrontClosureStyles.Casual_Sports Then
            SewBPCollars(sBodyText)
        Else

            ' A Band front neckline gives "BindingGathered", anything else gives "Binding". The
            ' token feeds the make image and, except for Sailor_Plain and Band necklines, the
            ' closure image.
            If udtStyle.FNeckline = eFrontNecklineStyle.Band Then
                sCollarStyle = "BindingGathered"
            Else
                sCollarStyle = "Binding" ' sCollarStyle will have the needed file name 
            End If

            ' Historic_P1910 garments take their closure folder name from the historic
            ' abbreviation function. All other garment types use the standard front closure
            ' abbreviation.
            If giGarmentType = eGarmentTypes.Historic_P1910 Then
                sFClosure = GetGSHistoricCollarFrontClosureAbbr()
            Else
                sFClosure = GetGSFrontClosureAbbr() ' sFClosure will have the neded directory names
            End If

            sFNeck = GetGSFNeckAbbr()

            ' The binding is a step of its own, so the counter is incremented again. On the
            ' Henley_Tab path the guide gets two consecutive steps, the collar and then the
            ' binding.
            giStepCounter += 1

            sStepTitle = "Neckline Binding"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            ' The list is opened unconditionally. With a Band neckline, or a collar other than
            ' Double_stitched or None, the first item is the fold-and-stitch item from the closure
            ' Select.
            SetListCounter(True, sColSpan, sBodyText)

            If udtStyle.FNeckline = eFrontNecklineStyle.Band Then
                ' do nothing - set out in the FullGatheredCollar procedures
            Else

                ' Staystitching is listed only when the binding alone finishes the neck
                ' (Double_stitched or no collar). For Henley_Tab, the collar reaching here from
                ' CollarGuideSheet, the collar's own list already had a staystitch step.
                If udtStyle.CollarStyle = eBackCollar.Double_stitched Or udtStyle.CollarStyle = eBackCollar.None Then
                    AppendListItem("Staystitch the neckline seam.", sBodyText)
                End If
            End If

            ' With no front closure or hiding buttons, the binding's short ends are joined to each
            ' other before folding, giving a ring. With any other closure, the binding is folded
            ' lengthwise and each short end is stitched and turned separately.
            Select Case udtStyle.UClosure
                Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                    AppendListItem("With RIGHT SIDES together, fold the collar in half and stitch the short ends together.", sBodyText)
                    AppendListItem("Trim the seams and press open.", sBodyText)
                    AppendListItem("With WRONG sides together, fold the neckline binding in half lengthwise matching the long raw edges and press.", sBodyText)
                Case Else
                    AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise and stitch both short ends.", sBodyText)
                    AppendListItem("Trim the seams, press open, and turn the binding right side out and press.", sBodyText)
            End Select

            ' If you are  using the a Tie Ribbon Closure that uses a binding instead of a ribbon

            If udtStyle.FNeckline = eFrontNecklineStyle.Sailor_Plain Or udtStyle.FNeckline = eFrontNecklineStyle.Band Or udtStyleText.UStyle = "Gathered Partlet" Then
                ' Gathered necklines pull up basting while attaching: Sailor_Plain, Band, or the
                ' "Gathered Partlet" style text. Otherwise the wording names any collar
                ' underneath. A display text of "Henley Tab" would read "...over the Henley Tab
                ' collar and stitch."
                AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline pulling up the basting to gather and stitch.", sBodyText)
            Else
                If udtStyle.CollarStyle = eBackCollar.Double_stitched Or udtStyle.CollarStyle = eBackCollar.None Then
                    AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline and stitch.", sBodyText)
                Else
                    AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline over the " & udtStyleText.CollarStyle & " collar and stitch.", sBodyText)
                End If
            End If

            AppendListItem("Trim and grade the seam allowances clipping the curves, if necessary.", sBodyText)
            AppendListItem("Turn the binding to the inside and press.", sBodyText)
            AppendListItem("The binding can be slip stitched, blind stitched or top stitched, as desired.", sBodyText)
            CreateNumberedList(sBodyText)

            '===============================================================================================================================================================================================

            If udtStyleText.UStyle = "Gathered Partlet" Or udtStyleText.UStyle = "Raglan Chemise" Then

                ' The two named garment styles, matched by exact display text, use fixed
                ' gathered-binding images and skip PlaceStaystitching. All others get the
                ' staystitching pair first.
                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MAKEBindingGatheredCollar.png"
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "BindingFullGatheredCollar.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Else
                PlaceStaystitching()
                Select Case udtStyle.UClosure
                    Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                        ' The make image takes the NC prefix for no front closure or hiding
                        ' buttons, giving MAKE\MakeNCBindingCollar.png for the "Binding" token.
                        ' With any other closure it is MAKE\MakeBindingCollar.png.
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                End Select
                PlaceImageWithCaptionAbove(sImageName, "")
                InsertImageDivider()
                Select Case udtStyle.FNeckline
                    ' Sailor_Plain and Band both force the gathered binding closure image. For
                    ' Band this matches the Case Else result, since its token is already
                    ' "BindingGathered". For Sailor_Plain the token is "Binding", so without this
                    ' case the file would be ...BindingCollar.png.
                    Case eFrontNecklineStyle.Sailor_Plain
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "BindingGatheredCollar.png"
                    Case eFrontNecklineStyle.Band
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "BindingGatheredCollar.png"
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                End Select
                PlaceImageWithCaptionAbove(sImageName, "")
            End If

        End If

    End Sub

    ''' <summary>
    ''' Places the main route's illustrations: a collar markings legend, the staystitching pair,
    ''' then make and attach images chosen by front neckline and collar style. It first remaps
    ''' sCollarStyle to its own tokens, which can differ from SewBPCollars' (Cut_on_Band becomes
    ''' "StandFall" here but "CutOnBand" there).
    ''' </summary>
    Friend Sub CollarPics(ByRef sBodyText As String)
        ' collar Markings first becaue makes the most sense and the neckline stay stich needs to be done to the marking 
        sFClosure = GetGSFrontClosureAbbr()
        sFNeck = GetGSFNeckAbbr()

        Select Case udtStyle.CollarStyle
            Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Sham, eBackCollar.Gathered_Classic
                ' The scalloped variant is chosen by an exact match on the style-line display
                ' text. Any other text, including empty, gives "Shirt".
                If udtStyleText.CollarStyleLine = "Scalloped" Then
                    sCollarStyle = "Scalloped"
                Else
                    sCollarStyle = "Shirt"
                End If
            Case eBackCollar.Cut_on_Band
                sCollarStyle = "StandFall"
            Case eBackCollar.Mandarin_Back
                ' The image token need not match the collar's own name. Mandarin_Back, for
                ' instance, draws on files named with "BowTie".
                sCollarStyle = "BowTie"
            Case eBackCollar.Flat_Jabot
                sCollarStyle = "FlatJabot"
            Case eBackCollar.Flat_Ties
                sCollarStyle = "FlatTies"
            Case eBackCollar.Triangular_Tie
                sCollarStyle = "VeeTies"
            Case eBackCollar.Vee_Jabot
                sCollarStyle = "VeeJabot"
            Case Else
                sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "")
        End Select

        ' Placed unconditionally, so every main-route collar shows the legend and the
        ' staystitching pair even when no later branch adds collar images.
        sImageName = udtImagePath.GuideSheets & "GENERAL\CollarMarkings.png" ' legend in ImagesBuild
        PlaceImageWithCaptionAbove(sImageName, "Collar Markings")
        InsertImageDivider()
        '================================================================================================
        ' place stay staystich 
        PlaceStaystitching()

        '================================================================================================
        ' place pics
        Select Case udtStyle.FNeckline
            ' With a High_V_neck front, only four groups get images; any other collar, such as
            ' Mandarin_Back or the hoods, gets just the legend and staystitching. The second name
            ' puts "VNeck" after the closure prefix: closure "X" and token "Shirt" give
            ' COLLARS\X\XVNeckShirtCollar.png.
            Case eFrontNecklineStyle.High_V_neck
                Select Case udtStyle.CollarStyle
                        ' collars that look good with V neck   
                    Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Flat_Davids, eBackCollar.Gathered_Davids,
                         eBackCollar.American_Staff, eBackCollar.Frill, eBackCollar.Reefer, eBackCollar.Sham, eBackCollar.Cut_on_Band,
                         eBackCollar.Gathered_Classic, eBackCollar.Halfton, eBackCollar.Coronado, eBackCollar.High_Winged, eBackCollar.Low_Winged,
                         eBackCollar.Vee_Jabot, eBackCollar.Triangular_Tie
                        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "VNeck" & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case eBackCollar.Flat_Raglan_Neck ' ribbing
                        ' Ribbing images are named from the closure abbreviation only, not the
                        ' collar token. Every ribbing V neck with the same front closure therefore
                        ' shares one pair.
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sFClosure & "VNeckRibbing.png" ' there are three of the these pic types
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "VNeckRibbing.png" ' there are three of the these pic types
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' Gathered collars take an NC make image when there is no front closure or
                    ' hiding buttons. A token of "BandedGathers" would give
                    ' MAKE\MakeNCBandedGathersCollar.png; the second image still uses the closure
                    ' folder with "VNeck".
                    Case eBackCollar.Banded_Gathers, eBackCollar.Flounce_Collar
                        Select Case udtStyle.UClosure
                            Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                            Case Else
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        End Select
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "VNeck" & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    Case eBackCollar.Sailor_Inset
                        ' Fixed file names that depend on neither the closure nor the token,
                        ' placed one above the other.
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\SailorInsetCollar1.png" ' there are three of the these pic types
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\SailorInsetCollar2.png" ' there are three of the these pic types
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

                '================================================================================================
                'Other Necklines
            Case Else
                ' For every front neckline except High_V_neck, only the first matching Case runs,
                ' and there is no Case Else. Styles not listed, such as Reefer or Safari, get no
                ' collar images beyond the legend and staystitching.
                Select Case udtStyle.CollarStyle
                    ' Mandarin_Back uses the "BowTie" token from the mapping, so its files are
                    ' MAKE\MakeBowTieCollar.png and <closure>\<closure>BowTieCollar.png.
                    Case eBackCollar.Mandarin_Back, eBackCollar.Archers_Stand
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case eBackCollar.Uniform_Cardigan
                        ' The cardigan's images are fixed names in the SNG folder, independent of
                        ' closure and token.
                        sImageName = udtImagePath.GuideSheets & "COLLARS\SNG\CapeCollar1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\SNG\CapeCollar2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case eBackCollar.Drape_Front
                        sImageName = udtImagePath.GuideSheets & "COLLARS\SNG\DrapedCollar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' With Button_Placket, Torsion gets the MakeBP and BP images. Otherwise it
                    ' gets three images, first a staystitching file built from the closure and
                    ' front neckline abbreviations (for example "X" and "Y" give
                    ' NECKLINES\Staystitching\XYStaystitch.png), in addition to the pair
                    ' PlaceStaystitching already placed.
                    Case eBackCollar.Torsion
                        If udtStyle.UClosure = eFrontClosureStyles.Button_Placket Then
                            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBP" & sCollarStyle & "Collar.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            InsertImageDivider()
                            sImageName = udtImagePath.GuideSheets & "COLLARS\BP\BP" & sCollarStyle & "Collar.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        Else
                            sImageName = udtImagePath.GuideSheets & "NECKLINES\Staystitching\" & sFClosure & sFNeck & "Staystitch.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            InsertImageDivider()
                            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            InsertImageDivider()
                            sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        End If
                    Case eBackCollar.Gathered_Dutch
                        ' Same Button_Placket test as Torsion. Without it, the make and closure
                        ' images go side by side as a pair rather than stacked.
                        If udtStyle.UClosure = eFrontClosureStyles.Button_Placket Then
                            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBP" & sCollarStyle & "Collar.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            InsertImageDivider()
                            sImageName = udtImagePath.GuideSheets & "COLLARS\BP\BP" & sCollarStyle & "Collar.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                        Else
                            sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                            sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                            PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                        End If
                    ' The largest group gets a side-by-side pair. Flat_Jabot and Flat_Ties use the
                    ' mapped tokens "FlatJabot" and "FlatTies", so their files are, for example,
                    ' MAKE\MakeFlatTiesCollar.png.
                    Case eBackCollar.Single_stitched, eBackCollar.Full_V_Face, eBackCollar.Flat_Davids, eBackCollar.Flat_Classic, eBackCollar.Gathered_Davids,
                         eBackCollar.American_Staff, eBackCollar.Mens_shirt_weight, eBackCollar.Tuxedo_shirt_weight, eBackCollar.Hood, eBackCollar.Classic_Hood,
                         eBackCollar.Sham, eBackCollar.Fur, eBackCollar.Shirt_Dutch, eBackCollar.Pointed_Gathers, eBackCollar.Cut_on_Band,
                         eBackCollar.Uniform_Cardigan_Polo, eBackCollar.Uniform_Polo, eBackCollar.Standing_Pleated_Dutch, eBackCollar.Gathered_Classic,
                         eBackCollar.Halfton, eBackCollar.Coronado, eBackCollar.High_Winged, eBackCollar.Low_Winged, eBackCollar.Flat_Jabot, eBackCollar.Flat_Ties
                        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    ' Band_collar is in this group but not in the High_V_neck gathered group. On a
                    ' V neck it therefore gets no collar images.
                    Case eBackCollar.Banded_Gathers, eBackCollar.Flounce_Collar, eBackCollar.Band_collar
                        Select Case udtStyle.UClosure
                            Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                            Case Else
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        End Select
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    ' Tab collars get one make image and three numbered NC files stacked with
                    ' dividers. The NC folder is used whatever the front closure.
                    Case eBackCollar.Tab_Collar, eBackCollar.Henley_Tab
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NC" & sCollarStyle & "Collar1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NC" & sCollarStyle & "Collar2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NC" & sCollarStyle & "Collar3.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' Like the gathered collars, these choose an NC make image for no front
                    ' closure or hiding buttons, but the two images are stacked rather than placed
                    ' side by side.
                    Case eBackCollar.Violinist, eBackCollar.Flat_Raglan_Neck
                        Select Case udtStyle.UClosure
                            Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                            Case Else
                                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        End Select
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' Legionnaire always uses the NC make image and a file directly in the NC
                    ' folder without the NC prefix, whatever the front closure.
                    Case eBackCollar.Legionnaire
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' The double hood has two make images with the suffixes 1 and 2, then a single
                    ' image from the closure folder.
                    Case eBackCollar.Double_Hood_with_Visor
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()

                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                    Case eBackCollar.Side_Drape_Collar

                        ' Fixed side drape names, independent of the closure and of the mapped
                        ' token.
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeSideDrapeCollar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\SideDrapeCollar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                    Case eBackCollar.Fab_Ties_Step1, eBackCollar.Crossed_Fab_Ties_Step1, eBackCollar.Strapped_Fab_Ties_Step1
                        ' The three fabric tie variants fall back to their display-text tokens, so
                        ' each variant has its own make image and closure image.
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")

                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Places a captioned front and back pair of neckline staystitching images. It derives front
    ''' and back neckline tokens, lets the garment style display text override them and add a style
    ''' token, then picks the NC or ZIP folder and prefix for each side from the neckline and
    ''' closure.
    ''' </summary>
    Friend Sub PlaceStaystitching()

        Dim sFNeckStyle As String = ""
        Dim sBNeckStyle As String = ""
        ' This local hides the module-level sCollarStyle. Here it holds a garment-style token, and
        ' nothing set here changes the collar token the callers are using.
        Dim sCollarStyle As String = ""


        'Staystitching neck pictures, caption (if more than one pic needes a caption - put galleries for divider?
        ' removed Front and Back captioned never show to begin and end.
        ' seem have to always show both ends of neckinbends regardless of which the collar style is anchored to.

        ' starting with Front

        Select Case udtStyle.FNeckline

            ' Only these front necklines map to fixed tokens. Any neckline not listed uses
            ' GetGSFNeckAbbr.
            Case eFrontNecklineStyle.Three_Piece

                sFNeckStyle = "Pleated"

            Case eFrontNecklineStyle.Sailor_Plain

                sFNeckStyle = "Shirred"

            Case eFrontNecklineStyle.Slight_Vee

                sFNeckStyle = "CurvedVee"

            Case eFrontNecklineStyle.Jewel

                sFNeckStyle = "Jewel"

            ' For Band necklines the token depends on the exact garment style text: "Shift" gives
            ' "ShiftGathered", "Dolman Chemise" gives "DolmanGathered", and any other text,
            ' including empty, gives "ClassicGathered".
            Case eFrontNecklineStyle.Band
                ' if tie ribbon low neckline may have bias binding 
                Select Case udtStyleText.UStyle
                    Case "Shift"
                        sFNeckStyle = "ShiftGathered"
                    Case "Dolman Chemise"
                        sFNeckStyle = "DolmanGathered"
                    Case Else
                        sFNeckStyle = "ClassicGathered"
                End Select

            Case Else
                sFNeckStyle = GetGSFNeckAbbr()

        End Select

        ' Now back neck
        Select Case udtStyle.BNeckline

            ' Jewel and Slight_Vee back necklines use the same tokens as their front counterparts.
            ' Other back necklines use GetGSBNeckAbbr.
            Case eBackNeckline.Jewel
                sBNeckStyle = "Jewel"

            Case eBackNeckline.Slight_Vee

                sBNeckStyle = "CurvedVee"

            Case Else

                sBNeckStyle = GetGSBNeckAbbr()

        End Select

        ' back closure problem - determine back closure and see if it had to be changed in the back neck.
        If udtStyle.BClosure = eBackClosure.Overlap Then
            ' The Overlap back closure replaces the back neckline token. Because this runs before
            ' the style overrides, styles below that set sBNeckStyle (Strapped, Sundress, Halter,
            ' the open-shoulder group, Robe and the one-shoulder sari blouse) replace "Overlap"
            ' again.
            sBNeckStyle = "Overlap"
        End If

        ' Overrides are keyed on exact display text. A style text not listed leaves both neckline
        ' tokens as computed and the style token empty, so the file names are just prefix,
        ' neckline token and "Staystitch.png".
        Select Case udtStyleText.UStyle ' now using user description 

            Case "Sari Blouse Off Shoulder"
                sCollarStyle = "OffShoulder"

            Case "Sari Blouse One Shoulder"

                ' Clearing both neckline tokens means each file name is built from the style token
                ' alone. With a front closure of None and an unlisted front neckline, the front
                ' file is FRONT\NC\NCOneShoulderStaystitch.png.
                sCollarStyle = "OneShoulder"
                sFNeckStyle = ""
                sBNeckStyle = ""

            Case "Off Shoulder"

                sCollarStyle = Replace(udtStyleText.UStyle, " ", "")

            Case "Criss Cross", "Wrap Dress"

                sCollarStyle = Replace(udtStyleText.UStyle, " ", "")
                sFNeckStyle = ""

            Case "Strapped"

                sCollarStyle = Replace(udtStyleText.UStyle, " ", "")
                ' Strapped forces a scoop on both sides, so the front file ends
                ' ...StrappedScoopStaystitch.png whatever neckline was selected.
                sFNeckStyle = "Scoop"
                sBNeckStyle = "Scoop"

            Case "Sundress"

                sCollarStyle = Replace(udtStyleText.UStyle, " ", "")
                sBNeckStyle = "Straight"

            Case "Halter"

                sCollarStyle = Replace(udtStyleText.UStyle, " ", "")
                ' Halter trace: the style token is "Halter", front "StraightVee" and back
                ' "Straight". With front closure None and an unlisted front neckline, the front
                ' file is NECKLINES\Staystitching\FRONT\NC\NCHalterStraightVeeStaystitch.png.
                sFNeckStyle = "StraightVee"
                sBNeckStyle = "Straight"

            Case "Ballet", "Ballerina", "One Shoulder", "Shoulder Cut Out", "Tie Top"

                sCollarStyle = Replace(udtStyleText.UStyle, " ", "")
                sFNeckStyle = ""
                sBNeckStyle = ""

            Case "Robe"

                ' Robe sets neckline tokens but no style token, so its files are named from "Robe"
                ' and "Jewel" alone, for example ZIPRobeStaystitch.png for the front.
                sFNeckStyle = "Robe"
                sBNeckStyle = "Jewel"

        End Select

        ' by default we want to use zipper pictures unless using other closure and we have an NC icon - user note.
        ' we do not have to deal with using this inappropriatly.  We can limit the user choices.
        Select Case udtStyle.FNeckline
            ' These front necklines always use the ZIP folder and prefix whatever the front
            ' closure. For other necklines, None and Hiding_Buttons select NC.
            Case eFrontNecklineStyle.offset_bodice,
                         eFrontNecklineStyle.Scooped_with_False_Facing, eFrontNecklineStyle.Bateau_Shirring, eFrontNecklineStyle.Dolman, eFrontNecklineStyle.Dolman_with_neckingy_cut_on_facing,
                         eFrontNecklineStyle.Dolman_gathered, eFrontNecklineStyle.Bateau_Shirring_Choice, eFrontNecklineStyle.Scrunched, eFrontNecklineStyle.Shirred_Scoop_Witheld_Optional, eFrontNecklineStyle.Traditional
                sImageName1 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\FRONT\ZIP\ZIP" & sCollarStyle & sFNeckStyle & "Staystitch.png"
            Case Else
                Select Case udtStyle.UClosure
                    Case eFrontClosureStyles.None, eFrontClosureStyles.Hiding_Buttons
                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\FRONT\NC\NC" & sCollarStyle & sFNeckStyle & "Staystitch.png"
                    Case Else
                        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\FRONT\ZIP\ZIP" & sCollarStyle & sFNeckStyle & "Staystitch.png"
                End Select
        End Select

        ' The "CrissCross" and "WrapDress" tokens appear only in the front name. They are cleared
        ' before the back name is built, so a Wrap Dress with no back closure and an unlisted back
        ' neckline gives BACK\NC\NC<back token>Staystitch.png.
        If sCollarStyle = "CrissCross" Or sCollarStyle = "WrapDress" Then
            sCollarStyle = ""
        End If
        ' see way open backs are instructed with just back necklines and also with seams - be sure to test fit and decide wheck to cut buttons, overlap or seam.
        Select Case udtStyle.BNeckline
            ' These back necklines always use the ZIP folder. Otherwise only a back closure of
            ' None selects NC, unlike the front test, which also treats Hiding_Buttons as NC.
            Case eBackNeckline.V_Neck_Empire, eBackNeckline.Trianglular, eBackNeckline.Clinched_Overlap, eBackNeckline.Covered_Overlap,
                         eBackNeckline.Flapped_Overlap, eBackNeckline.Padded_Overlap, eBackNeckline.Corset, eBackNeckline.Round_Boat_Bustier,
                         eBackNeckline.Scallop_Bustier, eBackNeckline.Wide_V_Bustier, eBackNeckline.Narrow_V_Bustier, eBackNeckline.Portrait,
                         eBackNeckline.Sailor, eBackNeckline.Partlet
                sImageName2 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\ZIP\ZIP" & sCollarStyle & sBNeckStyle & "Staystitch.png" ' there are three of the these pic types
            Case Else
                Select Case udtStyle.BClosure
                    Case eBackClosure.None
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\NC\NC" & sCollarStyle & sBNeckStyle & "Staystitch.png"
                    Case Else
                        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\Staystitching\BACK\ZIP\ZIP" & sCollarStyle & sBNeckStyle & "Staystitch.png"
                End Select
        End Select

        ' Both images are placed as one pair captioned "Front" and "Back". A divider follows, so
        ' any image the caller places next starts below this pair.
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")
        InsertImageDivider()

    End Sub

#End Region

End Module
