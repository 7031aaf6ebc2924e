''' <summary>
''' Produces the written sewing instructions and diagrams for a set of historic undergarments, one
''' Friend Sub per garment: crinoline, hoop petticoat, frilled petticoat, inseam placket, dirndl
''' skirt, wheel farthingale, panier, pocket hoop, several bustles and a hoop skirt. Each routine
''' receives the caller's text ByRef and hands it to the text helpers, which build it up in reading
''' order. The usual shape is: advance giStepCounter, emit a divider, write the title, then write
''' one or more groups. In each group, SetListCounter opens the group, AppendListItem adds the steps
''' and CreateNumberedList closes it. Measurements inside step sentences come from
''' SetUnitTextPositions with paired strings, and diagrams are placed from udtImagePath.GuideSheets
''' plus a relative path. The module fields sStepTitle and sImageName are overwritten as routines
''' run, and udtStyleText.UStyle and gbSmallPatterns steer two of the routines.
''' </summary>
Module modGSHistoricPetticoats
    ''' <summary>
    ''' Title of the garment step being built. A routine assigns it just before passing it to
    ''' InsertStepTitle, and nothing in the module reads it later, so it only holds whatever the
    ''' most recent routine stored.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Full path of the next diagram. It is reassigned immediately before each
    ''' PlaceImageWithCaptionAbove call and consumed by that call, so no value here needs to survive
    ''' from one image, or one routine, to the next.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' Column span handed as a string to every SetListCounter call in the module, so all numbered
    ''' lists written here share one span. Editing this value changes the lists of every garment at
    ''' once.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

#Region "SowPetticoats"
    ''' <summary>
    ''' Appends the crinoline step as six labelled groups in sewing order: plackets, seams, bias
    ''' tape, center back seam, boning and waistline, followed by six diagrams. The order matters
    ''' because later groups finish work that earlier ones deliberately leave open. The hem tape
    ''' that the bias tape group says not to stitch is only folded and stitched in the center back
    ''' group. The boning group assumes the casings from both of those groups already exist.
    ''' </summary>
    Friend Sub SewCrinoline(ByRef sBodyText As String)
        ' Advances the shared step counter once for this garment, before the divider, title and
        ' lists are written.
        giStepCounter += 1
        sStepTitle = "Sew Crinoline"
        ' The divider comes before the title and takes no sBodyText argument, so it is emitted by
        ' a different route from the title and list text that follow.
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Plackets", sBodyText)
        ' Every group in the module has this shape: SetListCounter with True and sColSpan opens
        ' it, the AppendListItem calls that follow make up its steps, and CreateNumberedList
        ' closes it. A new item placed outside that bracket would not belong to the group.
        SetListCounter(True, sColSpan, sBodyText)
        ' The measurement is produced by SetUnitTextPositions from a pair of strings and joined
        ' into the sentence with &. The pairs used in this module are "1/8" with "0.3", "1/2" with
        ' "1.25", "1" with "2.5", "1 1/2" with "4" and "5" with "13". A new measurement should
        ' follow the same paired form rather than being typed into the sentence.
        AppendListItem("Stitch reinforcement stitches for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle marking below the placket on the side panels and the front.", sBodyText)
        AppendListItem("Clip the seam allowance just to the stitching at the rectangle markings.", sBodyText)
        AppendListItem("Clean finish the placket on both sides of the side panel and both sides of the front.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Side panels are joined to the front only up to the rectangle marking, leaving the
        ' placket finished in the first group open above the seam.
        InsertStepLabel("Stitch Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the side to the front matching the rectangle markings and stitch from the hem to the rectangle marking.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the side to the back along the seam lines and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press all seams toward the back and top stitch or zig zag stitch the seam allowances down.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The bias tape group lays the boning casings. The ends are treated differently on either
        ' side of center back so that the casings can later overlap across the seam.
        InsertStepLabel("Apply Bias Tape", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the hemline.", sBodyText)
        AppendListItem("Starting and ending at the center back seam, pin the bias tape along each of the marked boning lines", sBodyText)
        ' The "1/8"/"0.3" pair sets how far the first tape end sits from the center back seam
        ' line. Keeping that end out of the seam allowance is what lets the center back seam be
        ' sewn later without catching it.
        AppendListItem("On one side of center back pin the short end of the tape about " & SetUnitTextPositions("1/8", "0.3") & " from the center back seam line and stitch the top and bottom of the tape only to the end of the tape.  Do not stitch the tape into the seam allowance.", sBodyText)
        ' On the overlapping side, stitching stops "1 1/2"/"4" short of the center back seam line,
        ' leaving a loose length that laps over the other side once the seam is closed.
        AppendListItem("On the other side of center back, the extra tape length will overlap.  Stop the top and bottom stitching about " & SetUnitTextPositions("1 1/2", "4") & "from the center back seam line.", sBodyText)
        ' This deferral is resolved in the next group, where the hem allowance is folded up and
        ' covered with the tape.
        AppendListItem("DO NOT stitch the tape for the bottom hem at this time.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The center back seam can only be closed after the tapes are in place, because its items
        ' refer to the tape ends and the overlap made in the previous group.
        InsertStepLabel("Complete Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam being careful not to catch the tape ends in the seam.", sBodyText)
        AppendListItem("Trim the seam allowances and press both together toward the tapes with the overlap and zig zag or top stitch in place.", sBodyText)
        AppendListItem("Fold up the bottom hem allowance and cover with the tape and stitch the top and bottom of the tape in place leaving an opening for the boning.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Insert the Boning", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Boning is cut to each tape's marked length plus the "5"/"13" pair. The extra length is
        ' what allows the ends to overlap in the casing, as the next item describes.
        AppendListItem("Cut the boning to the marked length of each tape plus about " & SetUnitTextPositions("5", "13") & ".", sBodyText)
        AppendListItem("Insert the boning into each casing until they overlap.", sBodyText)
        AppendListItem("Once all of the boning has been inserted, finish the tapes at each overlap stitching through the tape at the center back.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The waistline group comes last and covers front and back waistbands separately. The back
        ' waistband is matched with gathers or pleats, then closed with a buckle or other
        ' fastener.
        InsertStepLabel("Complete the Waistline", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With the RIGHT sides together, pin the front waistband to the crinoline front matching the centers and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press them up toward the waistband.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise matching the remaining raw edges and short ends.", sBodyText)
        AppendListItem("Stitch around the raw edges along the seamline between the circle markings.", sBodyText)
        AppendListItem("Clip the corners to the circle markings, trim the seam allowances, turn the waistband right side out and press.", sBodyText)
        AppendListItem("Fold the remaining raw edge to the inside and pin along the front seamline and stitch closed.", sBodyText)
        AppendListItem("Repeat to attach the back waistband to the crinoline back matching the center back and circle markings.", sBodyText)
        AppendListItem("Gather and/or pleat the back to match the waistband between the circle markings.", sBodyText)
        AppendListItem("Attach a buckle or other closure to the crinoline back waistband.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Diagrams follow all of the text groups. Each path is the GuideSheets base from
        ' udtImagePath with a relative part appended by plain concatenation. Because the relative
        ' parts begin with a folder name and no separator, the base must end with one for the
        ' joined path to be valid.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Crinoline1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        ' Dividers go between consecutive diagrams but not after the last one, so appending a
        ' diagram at the end also needs a divider placed before it.
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Crinoline2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Crinoline3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Crinoline4.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Crinoline5.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Crinoline6.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Appends the hoop petticoat step under the title "Sew Hoop Skirt", the same title
    ''' HistoricSewHoopSkirt writes, so the two steps differ only in their groups and diagrams. It
    ''' has six groups: center back plackets, side seams, horizontal bias tape, waistline casing,
    ''' center back seam and horizontal boning. Its two diagrams come from the SKIRTS folder rather
    ''' than HISTORIC\COLLECTION3.
    ''' </summary>
    Friend Sub SewHoopPetticoat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Hoop Skirt"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Plackets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Unlike SewCrinoline, the placket reinforcement is made only at the center back rectangle
        ' marking, not on the side panels and front.
        AppendListItem("Stitch reinforcement stitches for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle marking on center back.", sBodyText)
        AppendListItem("Clip the seam allowance just to the stitching at the rectangle markings.", sBodyText)
        AppendListItem("Clean finish the placket on both sides of the center back seam.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The side seams are the only seams stitched here. The center back stays open until after
        ' the casing and tapes are in place, in the center back seam group.
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK at the sideseams and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press all seams toward the back and top stitch or zig zag stitch the seam allowances down.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Apply Horizontal Bias Tape", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the hemline.", sBodyText)
        ' This cutting item does not appear in SewCrinoline's bias tape group. Apart from it, the
        ' group's items match that routine's word for word, so text changes meant for both
        ' routines must be made in both.
        AppendListItem("Cut bias tape for each of the horizontal marked boning lines and the bottom at the hemline.  Cut the tapes " & SetUnitTextPositions("1", "2.5") & " longer than the measured boning line.  The tape should be slightly wider than the boning and should run continuously across the entire width of the skirt.", sBodyText)
        AppendListItem("Starting and ending at the center back seam, pin the bias tape along each of the marked boning lines", sBodyText)
        AppendListItem("On one side of center back pin the short end of the tape about " & SetUnitTextPositions("1/8", "0.3") & " from the center back seam line and stitch the top and bottom of the tape only to the end of the tape.  Do not stitch the tape into the seam allowance.", sBodyText)
        AppendListItem("On the other side of center back, the extra tape length will overlap.  Stop the top and bottom stitching about " & SetUnitTextPositions("1 1/2", "4") & "from the center back seam line.", sBodyText)
        AppendListItem("DO NOT stitch the tape for the bottom hem at this time.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The waistline casing comes before the center back seam. Its items match the casing short
        ' ends to the clean finished placket at center back, which only exists because the seam
        ' there is still open above the marking.
        InsertStepLabel("Complete the Waistline", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn in both short ends of the waistline casing and top stitch in place.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the waist casing along the the waistline seam matching the short ends with the clean finished placket at center back and stitch.", sBodyText)
        AppendListItem("Trim the seam allowances and press both toward the bias casing.", sBodyText)
        AppendListItem("Fold the casing to the inside along the seam line and press.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        AppendListItem("Insert a drawstring.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Complete Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The center back seam stops at the rectangle marking because the placket made in the
        ' first group occupies the seam above it.
        AppendListItem("With RIGHT sides together, stitch the center back seam to the rectangle marking being careful not to catch the tape ends in the seam.", sBodyText)
        AppendListItem("Trim the seam allowances and press both together toward the tapes with the overlap and zig zag or top stitch in place.", sBodyText)
        ' Here the hem tape, left unstitched by the bias tape group, is folded up and stitched,
        ' with an opening left so the boning group that follows can feed the boning in.
        AppendListItem("Fold up the bottom hem allowance and cover with the tape and stitch the top and bottom of the tape in place leaving an opening for the boning.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Insert Horizontal Boning", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Cut the boning to the marked length of each tape plus about " & SetUnitTextPositions("5", "13") & ".", sBodyText)
        AppendListItem("Insert the boning into each casing until they overlap.", sBodyText)
        AppendListItem("Once all of the boning has been inserted, finish the tapes at each overlap stitching through the tape at the center back.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Both diagrams for this garment are stored under SKIRTS, not under the HISTORIC
        ' collection folders used by most routines in this module.
        sImageName = udtImagePath.GuideSheets & "SKIRTS\HoopSkirtPMC1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "SKIRTS\HoopSkirtPMC2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Appends the frilled petticoat step in two groups and two diagrams. The ruffles are attached
    ''' to the back before any seams are sewn, because the seam group stitches the side backs to the
    ''' back while catching the ruffles' raw edges. The seam group ends by basting ease rows at the
    ''' back waistline, and no waistline finish follows within this routine.
    ''' </summary>
    Friend Sub SewFrilledPetticoat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Frilled Petticoat"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Attach Center Back Ruffles", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Ruffles are folded wrong sides together, so the fold becomes the finished edge and both
        ' raw edges are gathered as one.
        AppendListItem("With WRONG sides together, fold  each ruffle in half lengthwise matching the raw edges and press.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along one long seamline through both thicknesses.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        ' The ruffle is pinned with its fold pointing up and its ends at the side seam edges, so
        ' pressing it down after stitching turns it to hang toward the hem.
        AppendListItem("With RIGHT sides together, pin the ruffles to the petticoat back along the marked ruffle lines with the folded edge of the ruffle pointing up toward the top of the bustle and the short ends of each ruffle matching the raw edges of the sideseams.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the marked ruffle line and pin and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the ruffle down.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the side front to the front along the center seams and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the side back to the back along the center seams catching the raw edges of each ruffle and stitch.", sBodyText)
        ' The left side seam stops at the rectangle marking to leave the placket opening, while
        ' the right side seam in the next item runs the full length.
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the sideseams and stitch from the hemline to the rectangle marking at the placket on the LEFT sideseam.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT to the BACK along the sideseams and stitch from the hemline to the waistline on the RIGHT sideseam.", sBodyText)
        AppendListItem("Finish all seam allowances as desired and press.", sBodyText)
        ' These ease rows use the same "1/8"/"0.3" spacing as the ruffle basting in the first
        ' group.
        AppendListItem("Baste two rows of ease stitches along the waistline seam of the back and side back.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        CreateNumberedList(sBodyText)

        ' MakeRuffles.png is also placed by HistoricSewPetticoatBustle, HistoricSewHalfBustle and
        ' HistoricSewRuffledBustle, so replacing that file changes all four steps.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\MakeRuffles.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Petticoat.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

#End Region

#Region "SewSkirts"
    ''' <summary>
    ''' Appends the inseam placket step, or hands the whole job to WTDCleanFinishCenterPlacket when
    ''' gbSmallPatterns is True. On that path nothing else here runs: the counter is not advanced,
    ''' and no title, list or diagram is written by this routine. On the other path it writes one
    ''' list with no step label, whose items depend on udtStyleText.UStyle, followed by one diagram
    ''' from the CLOSURES folder.
    ''' </summary>
    Friend Sub SewInseamPlacket(ByRef sBodyText As String)
        If gbSmallPatterns = True Then
            WTDCleanFinishCenterPlacket(sBodyText)
        Else
            giStepCounter += 1
            sStepTitle = "Sew Placket"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)
            SetListCounter(True, sColSpan, sBodyText)
            ' The style is matched as a string literal. A style value that differs from "Petticoat
            ' Bustle" in spelling or spacing falls into Case Else and gets only the three common
            ' items.
            Select Case udtStyleText.UStyle
                Case "Petticoat Bustle"
                    ' The first three items of both branches are the same sentences, so a wording
                    ' change in one branch must be repeated in the other to keep the styles in
                    ' step.
                    AppendListItem("Stitch reinforcement stitches for " & SetUnitTextPositions("1", "2.5") & " above and below the markings on the LEFT front and back sideseams.", sBodyText)
                    AppendListItem("Clip the seam allowance just to the stitching at the markings.", sBodyText)
                    AppendListItem("Clean finish the seam above the markings on both the left front and back sideseams.", sBodyText)
                    ' The extra item applies the same placket work to the bustle's left side seam.
                    ' That matches HistoricSewPetticoatBustle, where the bustle is sandwiched into
                    ' the left side seam that stops at the placket marking.
                    AppendListItem("Repeat the above steps on the LEFT sideseam of the bustle.", sBodyText)

                Case Else
                    AppendListItem("Stitch reinforcement stitches for " & SetUnitTextPositions("1", "2.5") & " above and below the markings on the LEFT front and back sideseams.", sBodyText)
                    AppendListItem("Clip the seam allowance just to the stitching at the markings.", sBodyText)
                    AppendListItem("Clean finish the seam above the markings on both the left front and back sideseams.", sBodyText)

            End Select
            ' The list is closed inside the Else branch, so it is only ever opened and closed on
            ' the same path.
            CreateNumberedList(sBodyText)

            sImageName = udtImagePath.GuideSheets & "CLOSURES\InseamPlacket.png"
            PlaceImageWithCaptionAbove(sImageName, "")
        End If
    End Sub

    ''' <summary>
    ''' Appends the dirndl skirt step: two notes about the tucks, one unlabelled list covering tucks
    ''' and side seams, and two diagrams. Its notes and list are written with sBodyText like every
    ''' other step. There is no step label and no blank row, so the notes lead straight into the
    ''' numbered list.
    ''' </summary>
    Friend Sub SewDirndlSkirt(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Dirndl Skirt"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)
        ' Notes are written after the title and before the group opens, so they sit outside the
        ' SetListCounter/CreateNumberedList bracket.
        InsertNote("Tucks are sewn around the petticoat on after the sideseams are sewn to allow for ease of lengthening or shortening when necessary.", sBodyText)
        InsertNote("If you are planning to lengthen or shorten petticoat using the tucks, stitch the tucks with a longer stitch length to faciliate removal of the stitches.", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The tuck items rely on the solid and dashed line markings: the fold is made on the solid
        ' line, and stitching along the dashed line forms the tuck.
        AppendListItem("On the RIGHT side of the garment, fold along the solid line markings, matching the dashed line markings and press.", sBodyText)
        AppendListItem("Stitch along the dashed lines to create the tuck.", sBodyText)
        AppendListItem("Press the tuck down toward the hemline of the garment.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the skirt sections along the sideseams from the hem to the waistline.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SKIRTS\DirndlSkirt.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        ' The second diagram is read from HISTORIC\SKIRTS, while the first comes from SKIRTS, so
        ' this step's two images live in different folders under the same base.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\SKIRTS\DirndlSideseams.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Appends the wheel farthingale step: a note on the waistline alternative, a blank row, three
    ''' labelled groups and one diagram. The finishing group is ordered around a fitting. The
    ''' drawstring and bottom boning go in before the try-on, and the center boning is cut to the
    ''' desired length only after it, so moving items across that point changes the meaning of the
    ''' instructions.
    ''' </summary>
    Friend Sub HistoricSewWheelFarthingale(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Wheel Farthingale"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Instructions below illustrate a bias tape waistline casing with a drawstring.  The waistline can also be finished by gathering or pleating the waistline to the waistband cut on the straight grain (not shown).", sBodyText)
        ' The blank row separates the note from the first step label. SewDirndlSkirt writes notes
        ' without one, while HistoricSewPocketHoop repeats this same note-plus-blank-row pattern.
        InsertBlankRow(sBodyText)

        InsertStepLabel("Finish Center Front and Hem", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Fold the center front seam allowances to the inside along the seamlines and press.", sBodyText)
        AppendListItem("Fold the center fronts along the marked foldlines and press.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        AppendListItem("Fold the bottom edge to the inside along the seamline and press.", sBodyText)
        ' The hem is folded twice. The second fold is the boning width plus the "1/8"/"0.3" pair,
        ' which forms the bottom casing that the finishing group later fills with boning.
        AppendListItem("Fold the bottom edge to the inside again the width of the boning plus " & SetUnitTextPositions("1/8", "0.3") & " and press.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Center and Waistline Casings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn in both short ends of the center casing and top stitch in place.", sBodyText)
        ' The center tape ends stop "1/8"/"0.3" inside the center front markings, so the casing
        ' stays clear of the center fronts that were folded and top stitched in the first group.
        AppendListItem("Top stitch bias tape along the center marking placing the short ends about " & SetUnitTextPositions("1/8", "0.3") & " in from the center front markings.", sBodyText)
        AppendListItem("Turn in both short ends of the waistline casing and top stitch in place.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the waist casing along the the waistline seam.", sBodyText)
        AppendListItem("Trim the seam allowances and press both toward the bias casing.", sBodyText)
        AppendListItem("Fold the casing to the inside along the seam line and press.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Farthingale", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Attach snaps or hooks at the center front.", sBodyText)
        AppendListItem("Insert a drawstring into the waistline casing.", sBodyText)
        AppendListItem("Insert boning into the bottom casing and stitch along the short ends to hold it in place.", sBodyText)
        AppendListItem("Try on the farthingale drawing up the waist with the drawstring to the desired circumference.", sBodyText)
        AppendListItem("Insert the boning into the center casing cutting to fit the desired length.", sBodyText)
        AppendListItem("Stitch along the short ends to hold it in place.", sBodyText)
        ' The "5 to 7" count is plain text rather than a measurement, so it is written directly
        ' and not passed through SetUnitTextPositions.
        AppendListItem("Cover 5 to 7 pieces of boning with bias tape measuring the needed length as you go across the farthingale.", sBodyText)
        AppendListItem("The number of boning pieces will be determined by the size of the farthingale.", sBodyText)
        AppendListItem("Stitch the covered boning to the underside of the farthingale between the top casing and bottom casing as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        ' A single diagram ends this step, so no divider follows it.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\WheelFarthingale.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Appends the panier step as six labelled groups: panier seams, yokes, bias tape, center back
    ''' seam, waistline casing and boning, followed by five diagrams. The center back seam and
    ''' boning groups match SewCrinoline's word for word. The fourth diagram, BiasTapeCB.png, comes
    ''' from HISTORIC\GENERAL, while the other four come from HISTORIC\COLLECTION3.
    ''' </summary>
    Friend Sub HistoricSewPanier(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Panier"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make the Panier", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The panier is built from two sections joined at center front, and the yokes in the next
        ' group are joined the same way so that their centers can be matched to it.
        AppendListItem("With RIGHT sides together, stitch two panier sections together along the center front seam.", sBodyText)
        AppendListItem("Trim the seam allowances, press to one side and top stitch or zig zag in place.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front panier section to the back along the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances, press the sideseams toward the back and top stitch or zig zag in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Yokes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch two panier yoke sections together along the center front seam.", sBodyText)
        AppendListItem("Trim the seam allowances, press to one side and top stitch or zig zag in place.", sBodyText)
        AppendListItem("Clean finish the long side edge on each of the four yoke sections.", sBodyText)
        ' Yokes are matched to the panier by centers and markings, which depends on both center
        ' front seams having been sewn in the two preceding joins.
        AppendListItem("With RIGHT sides together, pin the yoke sections to the panier matching centers and markings and stitch.", sBodyText)
        AppendListItem("Zig zag or serge to finish the long raw edge of the seam allowances just stitched and press the seams down.", sBodyText)
        AppendListItem("Zig zag or top stitch the seam allowances in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Apply Bias Tape", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' This bias tape group opens with a cutting item where SewCrinoline opens with clean
        ' finishing the hemline. The remaining items match that routine's bias tape group.
        AppendListItem("Cut bias tape for each of the marked boning lines and the bottom at the hemline.  Cut the tapes " & SetUnitTextPositions("1", "2.5") & " longer than the measured boning line.  The tape should be slightly wider than the boning and should run continuously across the entire width of the skirt.", sBodyText)
        AppendListItem("Starting and ending at the center back seam, pin the bias tape along each of the marked boning lines", sBodyText)
        AppendListItem("On one side of center back pin the short end of the tape about " & SetUnitTextPositions("1/8", "0.3") & " from the center back seam line and stitch the top and bottom of the tape only to the end of the tape.  Do not stitch the tape into the seam allowance.", sBodyText)
        AppendListItem("On the other side of center back, the extra tape length will overlap.  Stop the top and bottom stitching about " & SetUnitTextPositions("1 1/2", "4") & "from the center back seam line.", sBodyText)
        ' As in the crinoline step, the hem tape is left for the center back seam group, where the
        ' hem allowance is folded up and covered.
        AppendListItem("DO NOT stitch the tape for the bottom hem at this time.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Complete Center Back Seam", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam being careful not to catch the tape ends in the seam.", sBodyText)
        AppendListItem("Trim the seam allowances and press both together toward the tapes with the overlap and zig zag or top stitch in place.", sBodyText)
        AppendListItem("Fold up the bottom hem allowance and cover with the tape and stitch the top and bottom of the tape in place leaving an opening for the boning.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The waistline casing is finished before the boning group, and its drawstring exits
        ' through the side left open where the yokes butt together.
        InsertStepLabel("Complete the Waistline", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the two short ends of the casing.", sBodyText)
        AppendListItem("With the RIGHT sides together, pin one long raw edge of the casing to the panier waistline matching the circle markings.  Butt the front and back yoke sections together at the circle marking on side.  The other side is left open for the drawstring", sBodyText)
        AppendListItem("Stitch the casing to the panier waistline.", sBodyText)
        AppendListItem("Trim the seam allowances and press them up toward the casing.", sBodyText)
        AppendListItem("Fold in the remaining raw edge along the seam line and press.", sBodyText)
        AppendListItem("Pin the folded edge along the waistline stitching and stitch in place.", sBodyText)
        AppendListItem("Insert a drawstring into the casing.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Insert the Boning", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The boning extends past each tape by the "5"/"13" pair so that the ends overlap at
        ' center back, where the last item stitches through the tapes to hold them.
        AppendListItem("Cut the boning to the marked length of each tape plus about " & SetUnitTextPositions("5", "13") & ".", sBodyText)
        AppendListItem("Insert the boning into each casing until they overlap.", sBodyText)
        AppendListItem("Once all of the boning has been inserted, finish the tapes at each overlap stitching through the tape at the center back.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Panier1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Panier2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Panier3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        ' The center back tape detail is shared from the GENERAL folder rather than drawn
        ' specifically for the panier, and it sits between the third and fourth panier diagrams.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\GENERAL\BiasTapeCB.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\Panier4.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Appends the pocket hoop step: the same waistline note and blank row as the wheel
    ''' farthingale, four labelled groups and two diagrams. Its tapes have one finished short end
    ''' each, set at the pocket edge, and are not overlapped at a center back. The boning goes in
    ''' before the hoop is folded and seamed, which is why the pocket seam item warns against
    ''' catching it.
    ''' </summary>
    Friend Sub HistoricSewPocketHoop(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Pocket Hoop"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Instructions below illustrate a bias tape waistline casing with a drawstring.  The waistline can also be finished by gathering or pleating the waistline to the waistband cut on the straight grain (not shown).", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Clean Finish Sides and Pocket", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The rectangle markings appear on both sides of the pocket hoop, so the reinforcement,
        ' clipping and clean finishing are each done twice.
        AppendListItem("Stitch reinforcement stitches for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle markings on both side of the pocket hoop.", sBodyText)
        AppendListItem("Clip the seam allowance just to the stitching at the rectangle markings.", sBodyText)
        AppendListItem("Clean finish the placket on both sides of the pocket hoop above the rectangle markings.", sBodyText)
        AppendListItem("Clean finish the top of the pocket.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Complete the Waistline", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the two short ends of the casing.", sBodyText)
        ' The casing is attached on both sides of the slit opening, so the drawstring in the last
        ' item of this group runs through more than one casing.
        AppendListItem("With the RIGHT sides together, pin one long raw edge of the casing to the pocket hoop waistline on both sides of the slit opening.", sBodyText)
        AppendListItem("Stitch the casing to the waistline seams.", sBodyText)
        AppendListItem("Trim the seam allowances and press them up toward the casing.", sBodyText)
        AppendListItem("Fold in the remaining raw edge along the seam line and press.", sBodyText)
        AppendListItem("Pin the folded edge along the waistline stitching and stitch in place.", sBodyText)
        AppendListItem("Insert a drawstring through the casings.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Apply Bias Tapes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn under one short end on each tape along the seam line, press, and top stitch in place.", sBodyText)
        AppendListItem("Pin the bias tape along each of the marked boning lines placing the finished short end at the edge of the pocket section shown.", sBodyText)
        ' Only the bottom tape is offset, sitting "1/8"/"0.3" above the bottom seam line so that
        ' it stays clear of the seam that later attaches the pocket base.
        AppendListItem("Pin the bottom tape along bottom seam line about " & SetUnitTextPositions("1/8", "0.3") & " above the seam line.", sBodyText)
        AppendListItem("Stitch the tapes in place.", sBodyText)
        ' Boning is inserted here, before the pocket is folded and seamed in the next group, and
        ' the first item there warns to keep the boning out of the stitching.
        AppendListItem("Insert the boning into each casing as far as it will go.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Complete the Pocket", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Wit RIGHT sides together, fold the pocket hoop in half matching the sideseam with the side of the pocket as shown and stitch being certain not to catch the boning in the stitching.", sBodyText)
        AppendListItem("Finish the seam allowance as desired.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the pocket base to the bottom of the pocket hoop matching the marking symbols as shown.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Two diagrams from HISTORIC\COLLECTION3 illustrate this step, separated by one divider.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PocketHoop1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PocketHoop2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

#End Region

#Region "HistoricBustles"
    ''' <summary>
    ''' Appends the petticoat bustle step in four groups: the bustle body, ruffles, ruffle
    ''' attachment and joining to the petticoat, followed by four diagrams, the first of which is
    ''' shared with other ruffle routines. The bustle is boned before joining. Two back ruffles go
    ''' on the bustle and one front ruffle on the petticoat front hem. The final group sandwiches
    ''' the bustle between the petticoat front and back at the side seams, with the left seam
    ''' stopping at the placket marking handled by SewInseamPlacket.
    ''' </summary>
    Friend Sub HistoricSewPetticoatBustle(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Peticoat Bustle"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertStepLabel("Make the Bustle", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bustle center back seam.", sBodyText)
        AppendListItem("Finish the seam allowances and press the seam to one side.", sBodyText)
        AppendListItem("Clean finish the hem of the bustle.", sBodyText)
        ' These waistline ease rows are pulled up only in the final group, where the bustle
        ' waistline is matched to the petticoat back.
        AppendListItem("Baste two rows of ease stitches along the waistline of the bustle.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        ' Only the top three marked boning lines get tape and boning, since the two bottom marked
        ' lines take the back ruffles in the attachment group.
        AppendListItem("Pin the bias tape along each of the top three marked boning lines.", sBodyText)
        AppendListItem("Stitch along the top and bottom of each tape to secure", sBodyText)
        AppendListItem("Insert the boning into each casing.", sBodyText)
        AppendListItem("Stitch across each tape end to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Ruffles", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch two ruflle sections along one short end.", sBodyText)
        AppendListItem("Repeat for the other 2 ruffle sections to make 3 ruffles.", sBodyText)
        AppendListItem("With RIGHT sides together, fold each ruffle in half lengthwise matching the short ends.", sBodyText)
        AppendListItem("Stitch along both short ends.", sBodyText)
        AppendListItem("Trim the seams, turn the ruffle right side out, and press.", sBodyText)
        ' Only the two BACK ruffles get this edge finish. The front ruffle is told apart by name
        ' in the attachment group, where it goes on the petticoat front hemline.
        AppendListItem("Serge or zig zag along the top edge of two BACK ruffles to finish the raw edges.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along one long seamline through both thicknesses on each ruffle.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Ruffles", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the two BACK ruffles to the bustle along the two bottom marked ruffle lines with the folded edge of the ruffle pointing up toward the top of the bustle.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the ruffles down toward the hem.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the FRONT ruffle to the petticoat front hemline with the folded edge of the ruffle pointing up toward the top of the bustle.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the ruffle down.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Petticoat Bustle", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the hemline of the petticoat back.", sBodyText)
        ' The bustle is basted to the petticoat back at the waistline and side seams before the
        ' side seams are sewn, so it is held in place while being sandwiched between front and
        ' back.
        AppendListItem("With the WRONG side of the bustle against the RIGHT side of the petticoat back, pin the bustle to the back matching the sideseams and rectangle markings.", sBodyText)
        AppendListItem("Pull up the basting stitches on the bustle waistline to match the petticoat back waistline and pin.", sBodyText)
        AppendListItem("Baste along the waistline seam to secure.", sBodyText)
        AppendListItem("Baste along the sideseams to secure.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the petticoat front to the petticoat back along the sideseams sandwiching the bustle in between and matching the rectangle markings and catching the ruffle ends in the sideseams.", sBodyText)
        ' The left side seam stops at the rectangle marking to leave the placket opening, matching
        ' the bustle-specific item in SewInseamPlacket.
        AppendListItem("Stitch the LEFT sideseam to the rectangle marking at the placket.", sBodyText)
        AppendListItem("Stitch the RIGHT sideseam from the hemline to the waistline.", sBodyText)
        AppendListItem("Finish the seams as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\MakeRuffles.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PetticoatBustle1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PetticoatBustle2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\PetticoatBustle3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Appends the ruched bustle step as one list with a single diagram. The list covers a
    ''' stiffened two-layer base, a gathered top laid over it and stitched along the basting lines,
    ''' stuffing, and then pleating, trimming and binding the edges. Like the Else branch of
    ''' SewInseamPlacket, it writes no step label, so the list sits directly under the title.
    ''' </summary>
    Friend Sub HistoricSewRuchedBustle(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Ruched Bustle"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing or other stiffener to the wrong side of one bustle base.", sBodyText)
        AppendListItem("With WRONG sides together, pin both bustle base sections together matching raw edges and baste around the seam lines to secure.", sBodyText)
        ' Ease rows are basted on four lines of the bustle top, the top and bottom seam lines plus
        ' the two marked internal lines, each ending at the side seam lines.
        AppendListItem("Baste two rows of ease stitches along the top and bottom seamlines on the bustle top and the two marked internal lines as shown ending the basting at the seam lines on the right and left sides of the bustle top.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        AppendListItem("Lay the bustle top on top of the bustle base and pull up the gathering stitches to match the base shape.", sBodyText)
        ' Stitching along the four basting lines divides the bustle into the sections that the
        ' next item stuffs, so stuffing cannot move ahead of this item.
        AppendListItem("Pin the bustle top to the base as shown and stitch along the four basting lines to secure.", sBodyText)
        AppendListItem("Stuff each section with scraps of netting as firmly as possible to create the desired shape.", sBodyText)
        AppendListItem("Pleat the raw edges of the bustle top to match the raw edges of the bustle base and stitch around the entire shape to secure.", sBodyText)
        AppendListItem("Trim the raw edges to neaten.", sBodyText)
        AppendListItem("Apply bias binding around the curve of the bustle and along the top.", sBodyText)
        AppendListItem("Attach a ruffle around the outside edge, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\RuchedBustle.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Appends the half bustle step in five groups: preparation, bias tapes, ruffle, assembly and
    ''' waistband, followed by five diagrams, with MakeRuffles.png placed second. The ease stitches
    ''' basted in the first group are only pulled up in the assembly group. The waistband edge
    ''' pressed in the first group is relied on when the waistband is folded and stitched in the
    ''' last group, so those items must stay ahead of their later uses.
    ''' </summary>
    Friend Sub HistoricSewHalfBustle(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Half Bustle"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Prepare the Bustle", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center back seam on the bustle.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam allowance to one side.", sBodyText)
        AppendListItem("Clean finish the slanted seamline of the bustle side.", sBodyText)
        AppendListItem("Clean finish the bustle stay hemline.", sBodyText)
        ' This waistline basting is pulled up in the assembly group to match the bustle back
        ' waistline before the waistband goes on.
        AppendListItem("Baste two rows of ease stitches along the waistline seam of the bustle.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        AppendListItem("Apply interfacing to the waistband, if desired.", sBodyText)
        AppendListItem("Press up one long edge of the waistband.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Apply Bias Tapes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Pin the bias tape along each of the marked boning lines as shown.", sBodyText)
        AppendListItem("Stitch along the top and bottom of each tape to secure", sBodyText)
        AppendListItem("Insert the boning into each casing.", sBodyText)
        AppendListItem("Stitch across each tape end to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Ruffles", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The single ruffle is made and attached within one group here, whereas
        ' HistoricSewPetticoatBustle splits ruffle making and ruffle attachment into separate
        ' groups.
        AppendListItem("With RIGHT sides together, fold the ruffle in half lengthwise matching the short ends.", sBodyText)
        AppendListItem("Stitch along both short ends.", sBodyText)
        AppendListItem("Trim the seams, turn the ruffle right side out, and press.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along one long seamline through both thicknesses.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the ruffle to the bustle along bustle hemline with the folded edge of the ruffle pointing up toward the top of the bustle.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        AppendListItem("Apply desired seam finish and press the ruffle down.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Bustle", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With the RIGHT sides together, pin the sideseams of the bustle SIDE to the sideseams of the BUSTLE and baste in place.", sBodyText)
        ' The bustle side is basted to the bustle first and then sandwiched between the bustle and
        ' the stay, so a single side seam stitch joins all three layers.
        AppendListItem("With RIGHT sides together, pin the BUSTLE to the bustle STAY along the sideseams sandwiching the bustle SIDE in between.", sBodyText)
        AppendListItem("Stitch the sideseams.", sBodyText)
        AppendListItem("Finish the seams as desired, press, and turn right side out.", sBodyText)
        AppendListItem("Pull up the basting stitches on the bustle waistline to match the bustle back waistline and pin.", sBodyText)
        AppendListItem("Baste along the waistline seam to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Waistband", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Pin and stitch the waistband to the waistline along the seamline.", sBodyText)
        ' The fold is matched to the seam line, which relies on the long edge pressed up in the
        ' preparation group.
        AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise with the folded edge matched to the seamline and stitch the two short ends.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the waistband right side out.", sBodyText)
        AppendListItem("Stitch the folded edge of the waistband along the waistline seam.", sBodyText)
        AppendListItem("Attach a hooke and eye or button and buttonhole to close the waistband.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HalfBustle1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\MakeRuffles.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HalfBustle2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HalfBustle3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HalfBustle4.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Appends the ruffled bustle step in five groups: bias tapes, ruffles with the hem ruffle
    ''' attached, lining, the two middle ruffles, and the waistband with the last ruffle, followed
    ''' by five diagrams. The four ruffles are attached at different stages. The hem ruffle goes on
    ''' before the lining, the middle two after the bustle is turned and pressed, and the last is
    ''' caught in the waistband seam.
    ''' </summary>
    Friend Sub HistoricSewRuffledBustle(ByRef sBodyText As String)

        giStepCounter += 1
        ' The title is built from the selected style name instead of a fixed string, so the
        ' heading follows udtStyleText.UStyle.
        sStepTitle = "Sew " & udtStyleText.UStyle
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Apply Bias Tapes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Horizontal and vertical casings are both made in this group. The lowest horizontal tape
        ' sits just above the hem ruffle, which is attached in the next group.
        AppendListItem("Pin the bias tape along each of the marked horizontal boning lines as shown.  The lowest tape will be just above the ruffle.", sBodyText)
        AppendListItem("Stitch along the top and bottom of each tape to secure.", sBodyText)
        AppendListItem("Insert the boning into each casing.", sBodyText)
        AppendListItem("Stitch across each tape end to secure.", sBodyText)
        AppendListItem("Pin the bias tape along each of the marked vertical boning lines at the sideseams as shown.", sBodyText)
        AppendListItem("Stitch along the left and right sides of each tape to secure.", sBodyText)
        AppendListItem("Insert the boning into each casing.", sBodyText)
        AppendListItem("Stitch across each tape end to secure.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Ruffles", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch two ruflle sections along one short end.", sBodyText)
        ' Section count: the first 2 plus the other 6 makes 8 sections, and joining them in pairs
        ' gives 4 ruffles. That matches the four placements below: the hem, two middle positions
        ' and the waistband.
        AppendListItem("Repeat for the other 6 ruffle sections to make 4 ruffles.", sBodyText)
        AppendListItem("With RIGHT sides together, fold each ruffle in half lengthwise matching the short ends.", sBodyText)
        AppendListItem("Stitch along both short ends.", sBodyText)
        AppendListItem("Trim the seams, turn the ruffle right side out, and press.", sBodyText)
        ' As in the petticoat bustle, only two ruffles get their top edge finished.
        AppendListItem("Serge or zig zag along the top edge of two ruffles to finish the raw edges.", sBodyText)
        AppendListItem("Baste two rows of ease stitches along one long seamline through both thicknesses on each ruffle.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        AppendListItem("With RIGHT sides together, pin one ruffle to the bustle hemline between the circle markings with the folded edge of the ruffle pointing up toward the top of the bustle.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        ' Pressing is held back until the lining group, whose last item presses the hem ruffle
        ' down once the bustle has been turned right side out.
        AppendListItem("DO NOT press the ruffle down at this time.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the bustle lining to the bustle matching raw edges and markings.", sBodyText)
        ' The waistline is left open so the bustle can be turned through it and later gathered
        ' into the waistband.
        AppendListItem("Stitch around seamline as shown leaving the waistline seam open.", sBodyText)
        AppendListItem("Clip the corners, trim the seam allowances and turn the bustle right side out.", sBodyText)
        AppendListItem("Press around the bustle pressing the hemline ruffle down.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Middle Two Ruffles", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin one ruffle to the bustle between the bottom two bias tapes with the folded edge of the ruffle pointing up toward the top of the bustle.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        AppendListItem("With RIGHT sides together, pin one ruffle to the bustle between the top two bias tapes with the folded edge of the ruffle pointing up toward the top of the bustle.", sBodyText)
        AppendListItem("Pull the basting stitches to gather the ruffle fullness to match the seam line of the garment and pin and stitch.", sBodyText)
        AppendListItem("Press both ruffles down toward the hemline.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Bustle", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste two rows of ease stitches along the waistline seam of the bustle through both thickenesses.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the first stitching line.", sBodyText)
        AppendListItem("With WRONG sides together, press up one long edge on the waistband.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the remaining ruffle and the waistband along the waistline seam.", sBodyText)
        ' Two sets of basting are pulled up together here, the ruffle's and the waistline's, so
        ' that both gather to the waistband between the markings.
        AppendListItem("Pull up the ruffle basting and the waistline basting to gather the ruffle and waistline to match the waistband between the markings.", sBodyText)
        AppendListItem("Pin and stitch the waistband to the waistline with the ruffle sandwiched between the bustle and the waistband.", sBodyText)
        AppendListItem("With RIGHT sides together, fold the waistband in half lengthwise with the folded edge matched to the seamline and stitch the two short ends.", sBodyText)
        AppendListItem("Trim the seam allowances and turn the waistband right side out.", sBodyText)
        AppendListItem("Stitch the folded edge of the waistband along the waistline seam.", sBodyText)
        AppendListItem("Attach eyelets along each of the side flaps as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The shared MakeRuffles.png opens this step's diagrams, followed by RuffledBustle2
        ' through RuffledBustle5 from the same folder.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\MakeRuffles.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\RuffledBustle2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\RuffledBustle3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\RuffledBustle4.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\RuffledBustle5.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

#End Region

    ''' <summary>
    ''' Appends the hoop skirt step in six groups: plackets, center seams, vertical tapes,
    ''' horizontal tapes, side seams and finishing, followed by four diagrams. The vertical boning
    ''' is fully enclosed before the horizontal tapes go on. The hem tape left unstitched in the
    ''' horizontal group is closed in the finishing group. It shares the title "Sew Hoop Skirt" with
    ''' SewHoopPetticoat.
    ''' </summary>
    Friend Sub HistoricSewHoopSkirt(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Hoop Skirt"
        InsertImageDivider()

        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Plackets", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' The plackets here are on the LEFT front and back side seams, not at center back as in
        ' SewHoopPetticoat.
        AppendListItem("Stitch reinforcement stitches for " & SetUnitTextPositions("1", "2.5") & " on each side of the rectangle marking on the LEFT front and back sideseams.", sBodyText)
        AppendListItem("Clip the seam allowance just to the stitching at the rectangle markings.", sBodyText)
        AppendListItem("Clean finish the placket on the front and the back.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Center Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, stitch the center front and center back seams.", sBodyText)
        AppendListItem("Finish the raw edges as desired, press the seam allowances to one side and top stitch or zig zag in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Apply Vertical Bias Tapes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Worked example: the tape is cut one "1"/"2.5" longer than the boning mark, and the next
        ' item turns under "1/2"/"1.25" at each end. Two ends × "1/2" is "1", and 2 × "1.25" is
        ' "2.5", so the folded tape matches the mark exactly. The two pairs must change together.
        AppendListItem("Cut the bias tape to the length of each vertical boning mark plus " & SetUnitTextPositions("1", "2.5") & ".", sBodyText)
        AppendListItem("Turn under each short end " & SetUnitTextPositions("1/2", "1.25") & " and press.", sBodyText)
        ' The short ends meet the bottom of the waistline casing and the top of the hemline, so
        ' the vertical casings sit between the two horizontal features finished in the last group.
        AppendListItem("Place the tape along each vertical boning mark with the short ends match the bottom of the waistline casing and the top of the hemline and stitch in place.", sBodyText)
        AppendListItem("Cut the boning to the marked length of each vertical tape plus about " & SetUnitTextPositions("5", "13") & ".", sBodyText)
        AppendListItem("Insert the boning into each casing.", sBodyText)
        AppendListItem("Stitch each end closed.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Apply Horizontal Bias Tapes", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' From this item onward the group matches SewHoopPetticoat's horizontal bias tape group.
        ' That routine also opens the group with clean finishing the hemline, which is absent
        ' here.
        AppendListItem("Cut bias tape for each of the horizontal marked boning lines and the bottom at the hemline.  Cut the tapes " & SetUnitTextPositions("1", "2.5") & " longer than the measured boning line.  The tape should be slightly wider than the boning and should run continuously across the entire width of the skirt.", sBodyText)
        AppendListItem("Starting and ending at the center back seam, pin the bias tape along each of the marked boning lines", sBodyText)
        AppendListItem("On one side of center back pin the short end of the tape about " & SetUnitTextPositions("1/8", "0.3") & " from the center back seam line and stitch the top and bottom of the tape only to the end of the tape.  Do not stitch the tape into the seam allowance.", sBodyText)
        AppendListItem("On the other side of center back, the extra tape length will overlap.  Stop the top and bottom stitching about " & SetUnitTextPositions("1 1/2", "4") & "from the center back seam line.", sBodyText)
        ' The hem tape is completed in the finishing group, where the hem allowance is folded up,
        ' covered with this tape and filled with boning.
        AppendListItem("DO NOT stitch the tape for the bottom hem at this time.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch the Sideseams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        ' Side seams are stitched only after both tape groups, so the seam allowances can be
        ' pressed toward the tapes as the next item describes.
        AppendListItem("With RIGHT sides together, stitch the sideseams.", sBodyText)
        AppendListItem("Trim the seam allowances and press both together toward the tapes with the overlap and zig zag or top stitch in place.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish the Skirt", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Turn in both short ends of the waistline casing and top stitch in place.", sBodyText)
        AppendListItem("Fold the casing to the inside along the seam allowance and press.", sBodyText)
        AppendListItem("Fold the casing to the inside again along the foldline and press.", sBodyText)
        AppendListItem("Top stitch in place.", sBodyText)
        AppendListItem("Insert a drawstring.", sBodyText)
        AppendListItem("Fold up the bottom hem allowance and cover with the tape and stitch the top and bottom of the tape in place leaving an opening for the boning.", sBodyText)
        AppendListItem("Insert the boning and stitch across to close the tape.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Four diagrams from HISTORIC\COLLECTION3 follow, with dividers between them and none
        ' after the last.
        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HoopSkirt1.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HoopSkirt2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HoopSkirt3.png"
        PlaceImageWithCaptionAbove(sImageName, "")
        InsertImageDivider()

        sImageName = udtImagePath.GuideSheets & "HISTORIC\COLLECTION3\HoopSkirt4.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
