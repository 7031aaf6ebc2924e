' Builds the sewing steps and figures for attaching a collar when the garment has no neck facing,
' appending everything to a body string that the caller owns and passes ByRef.
' NoFacingCollarGuideSheet is the entry point. It hands crossover collars to SewCrossoverCollar,
' back-placket closures to SewBPCollars and listed back-neckline codes to SewOpenNeckCollars.
' Otherwise it writes one titled step whose numbered list depends on the collar style code, then
' calls NoFacingCollarPics for the figures. SewNoFacingCollarBinding and SewCrossoverCollar each
' write a complete titled step with their own images. All of them share the module-level path and
' name fields and raise the global step counter once per title.
#Region "Imports"
#End Region ' Imports

Module modGSCollarsNoFacings

    'Defined variables
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Holds the path for one image at a time. It is reassigned immediately before every
    ''' PlaceImageWithCaptionAbove call, so whatever value it holds between calls has no meaning to
    ''' later code.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' First half of an image pair. It is always set together with sImageName2 and passed with it
    ''' to PlaceImagesTwoWithCaption. The pair branches never read sImageName.
    ''' </summary>
    Private sImageName1 As String = ""
    ''' <summary>
    ''' Second half of the image pair. It is normally the closure-specific figure, taken from the
    ''' folder named by sFClosure, while sImageName1 is the collar-making figure from the MAKE
    ''' folder.
    ''' </summary>
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Column-span text handed unchanged to every SetListCounter call in this module, so all
    ''' numbered lists here share one layout width. Changing this value changes every list the
    ''' module produces.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Collar style text with spaces removed, spliced into image file names such as "Make" &amp;
    ''' sCollarStyle &amp; "Collar.png". NoFacingCollarGuideSheet sets it, and NoFacingCollarPics
    ''' sets it again, so the picture routine still works when it is called on its own.
    ''' </summary>
    Private sCollarStyle As String = ""

    ''' <summary>
    ''' Front-closure abbreviation from GetGSFrontClosureAbbr. It is used twice in each
    ''' closure-specific path: once as the folder name and once as the file-name prefix. It is
    ''' refreshed at the start of each routine that builds such paths.
    ''' </summary>
    Private sFClosure As String = ""
    ''' <summary>
    ''' Front-neck abbreviation, refreshed in NoFacingCollarPics together with sFClosure.
    ''' </summary>
    Private sFNeck As String = ""

    ''' <summary>
    ''' Appends either a delegated collar step or one titled step to sBodyText. Order of tests:
    ''' collar style 3 first, then UClosure 5 or 8, then the back-neckline list. The first match
    ''' wins and the later tests are not reached. Only the final fall-through path writes its own
    ''' title, list and pictures.
    ''' </summary>
    Friend Sub NoFacingCollarGuideSheet(ByRef sBodyText As String)

        'Store the collar style
        sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "")

        'Check for crossover collar
        If udtStyle.CollarStyle = 3 Then

            'Sew the crossover collar
            SewCrossoverCollar(sBodyText)

            'All other collars
        Else

            'Check for back placket collar
            If udtStyle.UClosure = 5 Or udtStyle.UClosure = 8 Then

                'Sew back placket collars
                SewBPCollars(sBodyText)

                'Not a back placket collar
            Else

                'Check for open neck collar - note: if one of these collars, then U-Closure is also None of Very small
                Select Case udtStyle.BNeckline
                    ' These back-neckline codes take the open-neck route regardless of collar
                    ' style. This includes styles that have their own list case further down,
                    ' because this test runs before the style Select.
                    Case 2, 3, 5, 6, 35, 40, 44, 45
                        'Sew the open neck collars
                        SewOpenNeckCollars(sBodyText)
                        ' Leaving here skips both the generic title and NoFacingCollarPics.
                        ' SewOpenNeckCollars must therefore supply its own title and figures, and
                        ' the steps below are never mixed into its output.
                        Exit Sub
                End Select

                'Normal collars
                'The first step is to enter the appropriate step title
                sStepTitle = udtStyleText.CollarStyle & " Collar"

                'Update the step counter
                giStepCounter = giStepCounter + 1

                'Insert the step title and image dividers
                InsertImageDivider()
                ' The title and divider come before the style Select. Every collar code reaching
                ' this point therefore gets a titled step and the picture call, even codes whose
                ' case adds no list items or that match no case at all.
                InsertStepTitle(sStepTitle, sBodyText)

                'Now add the appropriate step lines followed by the figure (if present)
                Select Case udtStyle.CollarStyle
                    ' Chinese bias collar. Facing interfacing and turning steps always appear. The
                    ' three attach steps depend on the closure code checked below.
                    Case 5 'Chinese bias collar
                        ' Every list in this module follows the same order: SetListCounter(True,
                        ' sColSpan, ...) opens it, AppendListItem calls add the items, and
                        ' CreateNumberedList closes it. Items appended outside that bracket would
                        ' not belong to a numbered list.
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("Apply interfacing to the WRONG side of the collar facing.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin and stitch the collar to " &
                                                         "the collar facing leaving the neck seam open. Trim " &
                                                         "and clip the seam.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                        ' Only UClosure 0 leaves the list without the attach-to-neck steps, ending
                        ' it after the topstitch item. Every other closure code, 6 included, gets
                        ' the three pin, clip and stitch items.
                        Select Case udtStyle.UClosure
                            Case 0
                            Case Else
                                AppendListItem("Pin the collar to the RIGHT side of the garment " &
                                                                 "along the neck seam, matching center backs, " &
                                                                 "diamond markings to center fronts, and the " &
                                                                 "rectangle markings to the garment shoulder " &
                                                                 "seams.", sBodyText)
                                AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                                AppendListItem("Stitch the collar to the neck seam.", sBodyText)
                        End Select
                        ' Closes this case's list, so the picture call after the style Select
                        ' starts outside any open list.
                        CreateNumberedList(sBodyText)
                    ' Gathered standed collar. Two notes are written before the list opens, so
                    ' they appear unnumbered ahead of step 1. The steps end at basting with the
                    ' seam allowances untrimmed, leaving the seam to be finished in a later step.
                    Case 12 'Gathered, standed collars
                        InsertNote("Depending upon the selected collar width, this collar " &
                                                     "may be pressed so that it stands up around the " &
                                                     "neck or it may fold over at the neck seam.", sBodyText)
                        InsertNote("This collar can be sewn with the RIGHT side of the collar " &
                                                     "against the WRONG side of the garment.  Serge " &
                                                     "the seam allowances and flip the collar to the " &
                                                     "outside to cover the seam.  The collar binding " &
                                                     "would be omitted", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, fold the collar in half " &
                                                         "lengthwise and stitch both short ends.", sBodyText)
                        AppendListItem("Trim the seams, turn the collar right side out and press.", sBodyText)
                        ' SetUnitTextPositions is given two alternative measurement texts, and the
                        ' text it returns is concatenated into the sentence. The item therefore
                        ' reads "...should be about <returned text> from the stitching line."
                        AppendListItem("Baste two rows of gathering stitches along the neck " &
                                                         "seam of the collar.  The first row should be just " &
                                                         "inside the seam line and the second row should be " &
                                                         "about " & SetUnitTextPositions("1/8", "0.3") &
                                                         " from the stitching line.", sBodyText)
                        AppendListItem("Pin the collar to the RIGHT side of the garment " &
                                                         "along the neck seam, matching center fronts " &
                                                         "and center backs.", sBodyText)
                        AppendListItem("Pull up the gathering stitches to gather the collar " &
                                                         "evenly between each pinned section.", sBodyText)
                        AppendListItem("Clip the garment neck seam where needed.", sBodyText)
                        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the " &
                                                         "seam allowances at this point.", sBodyText)
                        CreateNumberedList(sBodyText)
                    ' Plain bias and lace collars, with facings. The list ends by basting the
                    ' collar in place with the allowances left untrimmed.
                    Case 4, 6 'Plain bias and lace collars with facings
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("Apply interfacing to the WRONG side of each " &
                                                         "collar facing.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin and stitch each collar " &
                                                         "to each collar facing leaving the neck seam open. " &
                                                         "Trim and clip the seam.", sBodyText)
                        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("Pin each collar to the RIGHT side of the garment " &
                                                         "along the neck seam, matching center fronts, " &
                                                         "center backs, and the rectangle markings to the " &
                                                         "garment shoulder seams.  Clip the garment neck " &
                                                         "seam where needed.", sBodyText)
                        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the " &
                                                         "seam allowances at this point.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Same seven items, in the same order, as the 4 and 6 case. A wording change
                    ' meant for both groups must be made in both cases.
                    Case 13, 14, 43 'Piped, sewing and double bound collars with facings
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("Apply interfacing to the WRONG side of each " &
                                                         "collar facing.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin and stitch each collar " &
                                                         "to each collar facing leaving the neck seam open. " &
                                                         "Trim and clip the seam.", sBodyText)
                        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("Pin each collar to the RIGHT side of the garment " &
                                                         "along the neck seam, matching center fronts, " &
                                                         "center backs, and the rectangle markings to the " &
                                                         "garment shoulder seams.  Clip the garment neck " &
                                                         "seam where needed.", sBodyText)
                        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the " &
                                                         "seam allowances at this point.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Flounce collar. A note goes first, then a list whose opening depends on the
                    ' closure. Both closure branches open the list themselves, so the shared items
                    ' after the inner Select are appended to whichever list was just opened.
                    Case 22 'Flounce Collar
                        InsertNote("This collar can be sewn with the RIGHT side of the collar " &
                                                     "against the WRONG side of the garment.  Serge " &
                                                     "the seam allowances and flip the collar to the " &
                                                     "outside to cover the seam.  The collar binding " &
                                                     "would be omitted", sBodyText)

                        ' "Case Is = 0, 6" matches 0 or 6. These closure codes get only the
                        ' staystitch step. Any other code also gets a step to cut the flounce
                        ' apart, which pushes the shared items one number later: for example,
                        ' "Finish the outside raw edges" becomes step 3 instead of step 2.
                        Select Case udtStyle.UClosure
                            Case Is = 0, 6
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("Staystitch the neck seam.", sBodyText)
                            Case Else
                                SetListCounter(True, sColSpan, sBodyText)
                                AppendListItem("Staystitch the neck seam.", sBodyText)
                                AppendListItem("Cut the flounce apart along the marked cut line.", sBodyText)
                        End Select
                        ' These three items are common to both closure branches above and continue
                        ' the numbering those branches started.
                        AppendListItem("Finish the outside raw edges, as desired.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the flounce collar to " &
                                                     "the neck seam matching the center fronts and " &
                                                     "center backs and baste in place.", sBodyText)
                        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the " &
                                                         "seam allowances.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Hemmed latte and newsboy collars without a facing. Only half the collar is
                    ' interfaced. After the collar is folded and turned, it is sewn straight to
                    ' the neck, the allowances are serged, and the garment is stitched near the
                    ' seam to hold the allowances down.
                    Case 37, 39 'Hemmed latte and newsboy collar with no facing
                        'With no closure, no tab or placket can be used.  The collar
                        'is sewn along the neck seam and then the collar is folded up
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("Apply interfacing to the WRONG side of one half of the collar as shown.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise along the foldline.", sBodyText)
                        AppendListItem("Stitch the two short ends.", sBodyText)
                        AppendListItem("Trim the seam allowances and clip the corners diagonally.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, stitch the collar to the neck seam matching " &
                                                     "the marking symbols, center fronts and center backs.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the collar up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Tuxedo and shawl collars. The collar is first joined into a ring at its
                    ' short ends and then folded lengthwise, wrong sides together, before it is
                    ' pinned to the neck with the diamond marks at center front.
                    Case 9, 24 'Tuxedo and shawl collar with no facing
                        'With no closure, no tab or placket can be used.  The collar
                        'is sewn along the neck seam and then the collar is folded up
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, fold collar in half " &
                                                     "matching short ends and stitch short ends.", sBodyText)
                        AppendListItem("Trim the seam, apply desired seam finish, and press the seam.", sBodyText)
                        AppendListItem("With WRONG sides together, fold collar in lengthwise " &
                                                     "along the foldline matching the raw edges and press.", sBodyText)
                        AppendListItem("Fold the collar in half along the seam line and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the collar to the neck " &
                                                     "seam matching the marking symbols.  Match the " &
                                                     "diamond marking symbols to garment center front.", sBodyText)
                        AppendListItem("Stitch the collar along the neck seam.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the collar up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)
                    ' Case 29 has no staystitch step, unlike most cases. NoFacingCollarPics
                    ' likewise skips PlaceStaystitching for style 29, so the text and the figures
                    ' agree. The collar is stretched between markings rather than gathered or
                    ' clipped.
                    Case 29
                        'With no closure, no tab or placket can be used.  The collar
                        'is sewn along the neck seam and then the collar is folded up
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT SIDES together, fold collar in half " &
                                                     "matching short ends and stitch short ends.", sBodyText)
                        AppendListItem("Trim the seam, apply desired seam finish, and press the seam.", sBodyText)
                        AppendListItem("With WRONG sides together, fold collar in half lengthwise " &
                                                     "along the foldline matching the raw edges and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the collar to the neck " &
                                                     "seam matching the marking symbols.  The diamond " &
                                                     "symbols mark center front.", sBodyText)
                        AppendListItem("Stretch the collar to fit the neck seam between the markings " &
                                                     "and stitch the collar.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the collar up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Standard polo collar. As with 29, there is no staystitch step, and the
                    ' picture routine leaves out the staystitching figure for style 7. The list
                    ' has five items: fold, pin, stretch and stitch, serge and press, then stitch
                    ' to hold the allowances down.
                    Case 7 'Standard Polo collar
                        'With no closure, no tab or placket can be used.  The collar
                        'is sewn along the neck seam and then the collar is folded up
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With WRONG sides together, fold collar in half lengthwise " &
                                                     "along the foldline matching the raw edges and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the collar to the neck " &
                                                     "seam matching the marking symbols and center front.", sBodyText)
                        AppendListItem("Stretch the collar to fit the neck seam between the markings " &
                                                     "and stitch the collar.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the collar up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Attached collar without a collar band, for style codes 42 and 63. The list
                    ' leaves the seam allowance untrimmed. In NoFacingCollarPics, only 42 has an
                    ' image case, so style 63 gets just the staystitching figure.
                    Case 42, 63 'Attached collar without collar band
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        ' The reinforcement length comes from SetUnitTextPositions with two
                        ' alternative texts. The clip step that follows cuts to this stitching at
                        ' the diamond center-front markings.
                        AppendListItem("Stitch reinforcement stitches " & SetUnitTextPositions("1", "2.5") &
                                                     " along the seam line on each side of the center " &
                                                     "front markings.", sBodyText)
                        AppendListItem("Clip to the reinforcement stitches at the diamond " &
                                                     "center front markings.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the collar facing to the " &
                                                     "collar and stitch around the collar as shown leaving " &
                                                     "the section open between the diamond center front " &
                                                     "markings.", sBodyText)
                        AppendListItem("Trim the seam allowances and clip the corners.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the collar to the neck " &
                                                     "seam matching the rectangle marking symbols to the " &
                                                     "shoulder seams, the diamond center front markings " &
                                                     "and center back.", sBodyText)
                        AppendListItem("Stitch the collar in place along the neck seam between " &
                                                     "the diamond center front markings.", sBodyText)
                        AppendListItem("DO NOT trim the seam allowance at this time.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Henley. After a note and a blank row, the instructions form four labelled
                    ' sections: tab, binding, attach, finish. Each section opens and closes its
                    ' own numbered list, so each label is followed by a list that starts its own
                    ' count.
                    Case 38 'Henley
                        InsertNote("If you have not sewn the Henley before, we highly recommend " &
                                                     "that you practice on scrap fabric first.", sBodyText)
                        ' Blank row separating the practice note from the first section label.
                        InsertBlankRow(sBodyText)
                        InsertStepLabel("Stitch the Tab", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the placket opening at the center front of the garment.", sBodyText)
                        AppendListItem("Clip diagonally into each corner to the staystitching.", sBodyText)
                        AppendListItem("Apply interfacing on one half of the each placket.", sBodyText)
                        AppendListItem("With WRONG sides together, fold under one long edge of " &
                                                     "each placket and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin each placket to the placket " &
                                                     "opening matching the seam lines with the staystitching.", sBodyText)
                        AppendListItem("Stitch in place just to the bottom seam line of the placket " &
                                                     "and back stitch.", sBodyText)
                        AppendListItem("Trim the seam allowances carefully and press all seam " &
                                                     "allowances of both plackets toward the center front.", sBodyText)
                        CreateNumberedList(sBodyText)
                        ' Second section. Staystitching the neck seam is its first item, because
                        ' this case's first section staystitched the placket opening instead.
                        InsertStepLabel("Make the Binding", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("Turn under one long seam allowance on the binding and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, fold the binding in half lengthwise " &
                                                     "and stitch the short ends. Trim and clip the seam.  " &
                                                     "Cut corners diagonally.", sBodyText)
                        AppendListItem("Turn the binding right side out and press.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Attach the Binding", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Pin the binding to the RIGHT side of the garment along the " &
                                                     "neck seam, matching center fronts.  The center front " &
                                                     "edge of the collar will end at the center of each " &
                                                     "placket.  Be sure to keep the fold edge of the binding " &
                                                     "facing free of the neck seam.  Clip the garment neck " &
                                                     "seam where needed. ", sBodyText)
                        AppendListItem("Fold each tab section back on itself along the placket fold " &
                                                     "line and over the binding RIGHT SIDES together.  The " &
                                                     "folded edge of each placket should line along the " &
                                                     "staystitching of the placket opening.", sBodyText)
                        AppendListItem("Stitch the binding along the neck seam and across each tab section.", sBodyText)
                        AppendListItem("Trim and grade the neck seam allowances.", sBodyText)
                        AppendListItem("Turn the plackets right side out and press along the neck edge.", sBodyText)
                        AppendListItem("Slip stitch the folded edge of the collar facing to the neck seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Finish the Tab", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("On the inside of the garment, slip stitch each placket along " &
                                                     "its folded edge over the stitching line.", sBodyText)
                        ' Lap direction depends on the Gender code. Codes 1 and 3 lap the LEFT
                        ' placket over the RIGHT and push the RIGHT placket's raw edges inside.
                        ' Any other code, including 0, uses the mirror-image wording in the Case
                        ' Else below.
                        Select Case udtStyle.Gender
                            Case 1, 3
                                AppendListItem("On the outside of the garment, lap the LEFT placket over " &
                                                             "the RIGHT placket and push the bottom raw edges of " &
                                                             "the RIGHT placket to the inside of the garment.", sBodyText)
                                AppendListItem("Pull the garment out of the way and match the bottom raw " &
                                                             "edges of the RIGHT placket with the remaining raw " &
                                                             "edge of the placket opening.", sBodyText)
                                AppendListItem("Stitch across the bottom stitching line of the placket to " &
                                                             "secure the raw edges.", sBodyText)
                                AppendListItem("On the outside of the garment, fold the bottom raw edges of " &
                                                             "the LEFT placket to the inside of the placket and " &
                                                             "press.  Top stitch in place", sBodyText)
                                AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                            ' Mirror of the branch above, with LEFT and RIGHT swapped in every
                            ' item. A change to one branch's wording normally needs the matching
                            ' change here.
                            Case Else
                                AppendListItem("On the outside of the garment, lap the RIGHT placket over " &
                                                             "the LEFT placket and push the bottom raw edges of " &
                                                             "the LEFT placket to the inside of the garment.", sBodyText)
                                AppendListItem("Pull the garment out of the way and match the bottom raw " &
                                                             "edges of the LEFT placket with the remaining raw " &
                                                             "edge of the placket opening.", sBodyText)
                                AppendListItem("Stitch across the bottom stitching line of the placket to " &
                                                             "secure the raw edges.", sBodyText)
                                AppendListItem("On the outside of the garment, fold the bottom raw edges of " &
                                                             "the RIGHT placket to the inside of the placket and " &
                                                             "press.  Top stitch in place", sBodyText)
                                AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                        End Select
                        CreateNumberedList(sBodyText)

                    ' Tab collar. It has the same labelled-section pattern as the Henley, but
                    ' starts with a "Make the Collar" section and attaches a collar, not a
                    ' binding. The tab, attach and finish sections repeat the Henley wording with
                    ' "collar" in place of "binding".
                    Case 11 'Tab collar
                        InsertNote("If you have not sewn the tab collar before, we highly recommend " &
                                                     "that you practice on scrap fabric first.", sBodyText)
                        InsertBlankRow(sBodyText)
                        InsertStepLabel("Make the Collar", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam.", sBodyText)
                        AppendListItem("Apply interfacing to the WRONG side of the collar facing, " &
                                                     "if desired.  If using ribbing for collar, omit this step.", sBodyText)
                        AppendListItem("Turn under neck edge of the collar facing along the seam " &
                                                     "line and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin and stitch the collar to the " &
                                                     "collar facing leaving the neck seam open. Trim and " &
                                                     "clip the seam.  Cut corners diagonally.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                        CreateNumberedList(sBodyText)
                        ' The tab steps match the Henley's, except that the interfacing item also
                        ' allows basting and says to trim seam allowances before ironing on.
                        InsertStepLabel("Stitch the Tab", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the placket opening at the center front of the garment.", sBodyText)
                        AppendListItem("Clip diagonally into each corner to the staystitching.", sBodyText)
                        AppendListItem("Baste or iron on interfacing on one half of the each placket.  " &
                                                     "If using iron on interfacing, trim the seam allowances " &
                                                     "prior to application.", sBodyText)
                        AppendListItem("With WRONG sides together, fold under one long edge of " &
                                                     "each placket and press.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin each placket to the placket " &
                                                     "opening matching the seam lines with the staystitching.", sBodyText)
                        AppendListItem("Stitch in place just to the bottom seam line of the placket " &
                                                     "and back stitch.", sBodyText)
                        AppendListItem("Trim the seam allowances carefully and press all seam " &
                                                     "allowances of both plackets toward the center front.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Attach the Collar", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Pin the collar to the RIGHT side of the garment along the " &
                                                     "neck seam, matching center fronts, center backs, and " &
                                                     "marking symbols.  Clip the garment neck seam where " &
                                                     "needed. The center front edge of the collar will end " &
                                                     "at the center of each placket.  Be sure to keep the " &
                                                     "fold edge of the collar facing free of the neck seam.", sBodyText)
                        AppendListItem("Fold each tab section back on itself along the placket fold " &
                                                     "line and over the collar RIGHT SIDES together.  The " &
                                                     "folded edge of each placket should line along the " &
                                                     "staystitching of the placket opening.", sBodyText)
                        AppendListItem("Stitch the collar along the neck seam and across each tab section.", sBodyText)
                        AppendListItem("Trim and grade the neck seam allowances.", sBodyText)
                        AppendListItem("Turn the plackets right side out and press along the neck edge.", sBodyText)
                        AppendListItem("Slip stitch the folded edge of the collar facing to the neck seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                        InsertStepLabel("Finish the Tab", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("On the inside of the garment, slip stitch each placket along " &
                                                     "its folded edge over the stitching line.", sBodyText)
                        ' Same Gender split as the Henley: codes 1 and 3 lap left over right, and
                        ' every other code laps right over left.
                        Select Case udtStyle.Gender
                            Case 1, 3
                                AppendListItem("On the outside of the garment, lap the LEFT placket over " &
                                                             "the RIGHT placket and push the bottom raw edges of " &
                                                             "the RIGHT placket to the inside of the garment.", sBodyText)
                                AppendListItem("Pull the garment out of the way and match the bottom raw " &
                                                             "edges of the RIGHT placket with the remaining raw " &
                                                             "edge of the placket opening.", sBodyText)
                                AppendListItem("Stitch across the bottom stitching line of the placket to " &
                                                             "secure the raw edges.", sBodyText)
                                AppendListItem("On the outside of the garment, fold the bottom raw edges of " &
                                                             "the LEFT placket to the inside of the placket and " &
                                                             "press.  Top stitch in place", sBodyText)
                                AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                            Case Else
                                AppendListItem("On the outside of the garment, lap the RIGHT placket over " &
                                                             "the LEFT placket and push the bottom raw edges of " &
                                                             "the LEFT placket to the inside of the garment.", sBodyText)
                                AppendListItem("Pull the garment out of the way and match the bottom raw " &
                                                             "edges of the LEFT placket with the remaining raw " &
                                                             "edge of the placket opening.", sBodyText)
                                AppendListItem("Stitch across the bottom stitching line of the placket to " &
                                                             "secure the raw edges.", sBodyText)
                                AppendListItem("On the outside of the garment, fold the bottom raw edges of " &
                                                             "the RIGHT placket to the inside of the placket and " &
                                                             "press.  Top stitch in place", sBodyText)
                                AppendListItem("Press the plackets carefully and top stitch, if desired.", sBodyText)
                        End Select
                        CreateNumberedList(sBodyText)

                    ' Hood with a drawstring casing: two sections joined at center back,
                    ' buttonholes or grommets, then the front edge pressed twice to form the
                    ' casing. It is joined to the neck with rectangles matched to the shoulder
                    ' seams.
                    Case 16
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, stitch the two hood sections " &
                                                     "along the center back and over head seam.", sBodyText)
                        AppendListItem("Apply any desired seam finish and press.", sBodyText)
                        AppendListItem("Make worked buttonholes or apply grommets at circle " &
                                                     "markings for drawstring openings.", sBodyText)
                        AppendListItem("Open the hood out and press the seam allowance along the " &
                                                     "front edge that goes around the head to the inside " &
                                                     "WRONG sides together.", sBodyText)
                        AppendListItem("Press under the front edge again along the foldline to " &
                                                     "create the drawstring casing.  Stitch close to the " &
                                                     "folded edge.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the hood to the neck seam " &
                                                     "matching the rectangle markings with the shoulder " &
                                                     "seams and the center front and center backs.", sBodyText)
                        AppendListItem("Stitch the hood to the neck seam.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the hood up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Lined hood with a center section and an optional visor. The drawstring
                    ' openings go in the lining, the visor is basted to the hood before the lining
                    ' is joined, and the casing is stitched through both layers.
                    Case 10
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, stitch the hood center sections " &
                                                     "to the left and RIGHT SIDES of the hood.", sBodyText)
                        AppendListItem("Repeat for hood lining.", sBodyText)
                        AppendListItem("Attach grommets or buttonholes in the lining where marked " &
                                                     "for the drawstring.", sBodyText)
                        AppendListItem("Apply any desired seam finish and press.", sBodyText)
                        AppendListItem("Open the hood out and press the seam allowance along the " &
                                                     "front edge that goes around the head to the inside " &
                                                     "WRONG sides together.", sBodyText)
                        AppendListItem("Apply interfacing to the optional visor.", sBodyText)
                        AppendListItem("With RIGHT SIDES together stitch the visor to the visor facing.", sBodyText)
                        AppendListItem("Trim and clip the seam allowances.  Turn right side out and press.", sBodyText)
                        AppendListItem("Baste the visor to the hood matching the marking symbols.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the hood lining to the hood " &
                                                     "matching the marking symbols.", sBodyText)
                        AppendListItem("Stitch around the lining leaving the neck edge open.", sBodyText)
                        AppendListItem("Stitch around the hood opening to create the drawstring casing.", sBodyText)
                        AppendListItem("Stitch the hood to the neck seam.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the hood up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Same items as case 16, plus one step that pulls up basting stitches to
                    ' gather the hood to the neck, placed just before the hood is stitched on.
                    Case 17
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam along the seam line.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, stitch the two hood sections " &
                                                     "along the center back and over head seam.", sBodyText)
                        AppendListItem("Apply any desired seam finish and press.", sBodyText)
                        AppendListItem("Make worked buttonholes or apply grommets at circle " &
                                                     "markings for drawstring openings.", sBodyText)
                        AppendListItem("Open the hood out and press the seam allowance along the " &
                                                     "front edge that goes around the head to the inside " &
                                                     "WRONG sides together.", sBodyText)
                        AppendListItem("Press under the front edge again along the foldline to " &
                                                     "create the drawstring casing.  Stitch close to the " &
                                                     "folded edge.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin the hood to the neck seam " &
                                                     "matching the rectangle markings with the shoulder " &
                                                     "seams and the center front and center backs.", sBodyText)
                        AppendListItem("Pull the basting stitches up to gather the hood to fit " &
                                                     "the neck seam.", sBodyText)
                        AppendListItem("Stitch the hood to the neck seam.", sBodyText)
                        AppendListItem("Serge or overcast the seam allowances and press the hood up " &
                                                     "and the seam allowances down.", sBodyText)
                        AppendListItem("Stitch the garment close to the collar seam to hold " &
                                                     "seams down.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' Follows the 4 and 6 collar sequence but opens with a longer staystitch item.
                    ' That item adds clipping at the point of the vee when the center front is cut
                    ' on the fold.
                    Case 19
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Staystitch the neck seam along the seam line.  If the center " &
                                                     "front seam is cut on the fold, clip to the " &
                                                     "staystitching at the point of the vee.", sBodyText)
                        AppendListItem("Apply interfacing to the WRONG side of each " &
                                                         "collar facing.", sBodyText)
                        AppendListItem("With RIGHT SIDES together, pin and stitch each collar " &
                                                         "to each collar facing leaving the neck seam open. " &
                                                         "Trim and clip the seam.", sBodyText)
                        AppendListItem("Topstitch outside edge of collar, if desired.", sBodyText)
                        AppendListItem("Turn the collar right side out and press.", sBodyText)
                        AppendListItem("Pin the collar to the RIGHT side of the garment " &
                                                         "along the neck seam, matching center fronts, " &
                                                         "center backs, and the rectangle markings to the " &
                                                         "garment shoulder seams.  Clip the garment neck " &
                                                         "seam where needed.", sBodyText)
                        AppendListItem("Baste the collar to the neck seam.  DO NOT trim the " &
                                                         "seam allowances at this point.", sBodyText)
                        CreateNumberedList(sBodyText)

                    ' These style codes match a case but add no list items. They still receive the
                    ' title, the divider and whatever figures NoFacingCollarPics places for them,
                    ' for example the make and closure images for 8, or the bow tie images for 32.
                    Case 8
                    Case 15
                    Case 18
                    Case 20
                    Case 21
                    Case 23
                    Case 25
                    Case 26
                    Case 27
                    Case 28
                    Case 30
                    Case 31
                    Case 32
                    Case 33
                    Case 34
                    Case 35
                    Case 36
                    Case 40
                    Case 41
                End Select

                'Add the pictures
                NoFacingCollarPics(sBodyText)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes a "Neckline Binding" step: a numbered list whose opening depends on the closure,
    ''' followed by two images. It needs udtStyle and udtStyleText already filled, because it reads
    ''' both the closure code and the collar style text.
    ''' </summary>
    Friend Sub SewNoFacingCollarBinding(ByRef sBodyText As String)

        ' The closure abbreviation is fetched here, not taken from an earlier routine's value,
        ' because it forms the folder and prefix of the second image path below.
        sFClosure = GetGSFrontClosureAbbr()

        'Update the step counter
        giStepCounter = giStepCounter + 1

        ' This step's title is fixed text, unlike the main routine, whose title is built from the
        ' collar style.
        sStepTitle = "Neckline Binding"

        'Insert the step title and image dividers
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' With closure 0 or 6, the binding is first sewn into a ring at its short ends and then
        ' folded lengthwise, raw edges matched. Any other closure gets a strip with finished short
        ' ends, turned right side out.
        Select Case udtStyle.UClosure
            Case 0, 6
                AppendListItem("With RIGHT SIDES together, fold the binding in half and " &
                                             "stitch the short ends together.", sBodyText)
                AppendListItem("Trim the seams and press open.", sBodyText)
                AppendListItem("With WRONG sides together, fold the neckline binding in half " &
                                             "lengthwise matching the long raw edges and press.", sBodyText)
            Case Else
                AppendListItem("With RIGHT SIDES together, fold the binding in half lengthwise " &
                                             "and stitch both short ends.", sBodyText)
                AppendListItem("Trim the seams, press open, and turn the binding right side " &
                                             "out and press.", sBodyText)
        End Select
        ' The collar text is lowercased inside the sentence. For example, a style text of "Plain
        ' Bias" produces "...to the neckline over the plain bias collar and stitch."
        AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline " &
                                     "over the " & LCase(udtStyleText.CollarStyle) & " collar and stitch.", sBodyText)
        AppendListItem("Trim and grade the seam allowances clipping the curves, if necessary.", sBodyText)
        AppendListItem("Turn the binding to the inside and press.", sBodyText)
        AppendListItem("The binding can be slip stitched, blind stitched or top stitched, " &
                                     "as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        'Add the pictures
        Select Case udtStyle.UClosure
            ' The make image follows the same closure split as the list: 0 or 6 uses
            ' MakeNCBindingCollar.png, and anything else uses MakeBindingCollar.png. Both are
            ' under COLLARS\MAKE.
            Case 0, 6
                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNCBindingCollar.png"
            Case Else
                sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBindingCollar.png"
        End Select
        PlaceImageWithCaptionAbove(sImageName, "")
        ' Closure-specific image. If the abbreviation were "AB", the path would be GuideSheets &
        ' "COLLARS\AB\ABBindingCollar.png". No separator is added after udtImagePath.GuideSheets
        ' here.
        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "BindingCollar.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Writes the "Crossover Collar" step: a single numbered list, then a fixed pair of images that
    ''' do not depend on the closure. NoFacingCollarGuideSheet calls it for collar style 3 and then
    ''' returns without calling NoFacingCollarPics, so these are the only figures on that path.
    ''' </summary>
    Friend Sub SewCrossoverCollar(ByRef sBodyText As String)

        'Update the step counter
        giStepCounter = giStepCounter + 1

        sStepTitle = "Crossover Collar"

        'Insert the step title and image dividers
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        ' The staystitch item is added only for style codes 23 and 0. When it is absent, the list
        ' starts at the fold step and every later item is numbered one lower.
        If udtStyle.CollarStyle = 23 Or udtStyle.CollarStyle = 0 Then
            AppendListItem("Staystitch the neckline seam.", sBodyText)
        End If
        AppendListItem("With RIGHT SIDES together, fold the collar in half lengthwise " &
                                     "and stitch both short ends.", sBodyText)
        AppendListItem("Trim the seams, press open, and turn the binding right side " &
                                     "out and press.", sBodyText)
        ' The collar is stitched only up to a set distance from the neck point, giving text from
        ' SetUnitTextPositions. This leaves the point open so the left side can be lapped over the
        ' right and finished from the inside.
        AppendListItem("With RIGHT SIDES together, pin the neckline binding to the neckline " &
                                     "and stitch the back and left and right sides of the collar " &
                                     "to within " & SetUnitTextPositions("2", "5") & " of the neck point.", sBodyText)
        AppendListItem("Trim and grade the seam allowances.", sBodyText)
        AppendListItem("Press the collar up and the seam allowances down.", sBodyText)
        AppendListItem("Pin the left side over the right side at the point.", sBodyText)
        AppendListItem("On the inside, finish stitching the collar pivoting at the point.", sBodyText)
        CreateNumberedList(sBodyText)

        'Add the pictures
        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeBindingCollar.png"
        ' First image: the same MakeBindingCollar.png used by the binding step for closures other
        ' than 0 and 6.
        PlaceImageWithCaptionAbove(sImageName, "")
        ' Second image, always from the NC folder with no closure abbreviation involved.
        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NCCrossoverCollar.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Places the figures for a no-facing collar after its list. It first places the staystitching
    ''' figure when the style calls for it, then chooses image paths by front neckline and collar
    ''' style. Styles that match no image case get only the staystitching figure, or nothing at all
    ''' for 23.
    ''' </summary>
    Friend Sub NoFacingCollarPics(ByRef sBodyText As String)

        ' Both abbreviations are refreshed here, so this routine does not depend on values left by
        ' an earlier call.
        sFClosure = GetGSFrontClosureAbbr()
        sFNeck = GetGSFNeckAbbr()

        'Morph the collar name to a single word with no punctuation - note this will not be
        'used for un-notched collars
        Select Case udtStyle.CollarStyle
            ' Bow tie is the only style with a fixed file-name token. Every other style derives
            ' its token from the style text.
            Case 32 'Bow tie
                sCollarStyle = "BowTie"
            Case Else 'Change "Rounded tuxedo" to "Rounded-Tuxedo" to match picture name
                ' Removes only spaces. For example, "Plain Bias" becomes "PlainBias", giving file
                ' names such as MakePlainBiasCollar.png. Hyphens or other punctuation in the style
                ' text are kept.
                sCollarStyle = Replace(udtStyleText.CollarStyle, " ", "")
        End Select

        'Next we add any figures that are present - first adding
        'the staystitching for true necks
        Select Case udtStyle.CollarStyle
            ' These three styles get no staystitching figure. Styles 7 and 29 match their lists,
            ' which have no staystitch step.
            Case 7, 23, 29 'Standard Polo, Mandarin and Band collar with no facing
            Case Else
                PlaceStaystitching()
        End Select

        'Create the step 2 pic for a V Neck and true neck
        'For a straight front placket, only a normal full view picture is provided
        'which is fine for a true neck and not awesome for a V Neck
        Select Case udtStyle.FNeckline

            ' Front neckline code 3 has its own image set. Only the two style groups below get
            ' images; every other style gets just the staystitching figure in this branch.
            Case 3 'True Neck
                Select Case udtStyle.CollarStyle
                    ' The second image inserts "VNeck" between the closure prefix and the style
                    ' token. With abbreviation "AB" and token "PlainBias", the path is
                    ' COLLARS\AB\ABVNeckPlainBiasCollar.png.
                    Case 4, 6, 8, 19 'Plain Bias, Lace and Outstanding
                        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        'I'm not using the static variable because the "vneck" part must be added in here.
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "VNeck" & sCollarStyle & "Collar.png"
                        ' Two images placed in a single call, with empty captions and no divider,
                        ' unlike the single-image branches.
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                    ' The make image takes the "MakeNC" prefix for closure 0 or 6 and plain "Make"
                    ' otherwise. The second image uses the same VNeck closure path as the group
                    ' above.
                    Case 12, 22, 29 'Gathered and Standed, Flounce and Band collar with no facing
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                            Case Else
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        End Select
                        'I'm not using the static variable because the "vneck" part must be added in here.
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & "VNeck" & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")
                End Select

                'All other necklines
            Case Else
                'For most of the rest of the necklines seven and above where no
                'neckline was available, I should have three images - making the
                'collar, the whole collar applied to a front neckline and the
                'whole garment.  For those necklines with no facing,
                'I have only 1 or 2 pics
                Select Case udtStyle.CollarStyle
                    ' Any front neckline other than 3. Bow tie and the attached collar without a
                    ' band get a make image and a closure image, separated by a divider. For style
                    ' 32, the token used is "BowTie".
                    Case 32, 42 'Bow tie and Attached collar without collar band
                        'Bow tie was very close to the True Neck example for a straight placket
                        'I have not straight placket example of an attached collar sewn to the
                        'straight closure placket.  For the V Neck, the ties' extend a bit
                        'past the raw edges of the neckline.  This could get a bit tricky.
                        'The full view is the whole collar and would follow without the images
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' These styles use the plain Make image plus the closure image without
                    ' "VNeck", placed as a pair in one call. No closure-dependent choice is made
                    ' here.
                    Case 4, 6, 8, 13, 14, 16, 17, 37, 39 'Plain Bias, Lace, Outstanding,
                        'Piped, Sewn and Double Bound, Hood with and without a Drawstring
                        'Hemmed latte and newsboy collar without facing
                        'All images should work fine
                        sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                    ' Same closure split as the True Neck branch for the make image ("MakeNC" for
                    ' closure 0 or 6). The second image is the plain closure image without
                    ' "VNeck".
                    Case 12, 22, 43 'Gathered and Standed, Flounce and Band collar with no facing
                        'All images should work fine - Band collar with no facing is just the
                        'flounce without the lower binding
                        Select Case udtStyle.UClosure
                            Case 0, 6
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                            Case Else
                                sImageName1 = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        End Select
                        sImageName2 = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

                    ' Tab and Henley get four images: a make image, then three numbered NC images
                    ' (Collar1 to Collar3), with a divider between each. None of these paths uses
                    ' the closure abbreviation except through the NC folder name.
                    Case 11, 38 'Tab and Henley
                        'Three image to a collar - no garment images - note this
                        'will end up with a double picture on the tab - oh well!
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

                    ' Make image chosen by closure (0 or 6 gives "MakeNC"), then a divider and the
                    ' closure image. Style 29 can reach this branch only when the front neckline
                    ' is not 3, because code 3 handles 29 above.
                    Case 5, 9, 29 'Chinese Bias, Shawl collars, Band collar with no facing
                        'Make and step 2 pics - the Chinese bias is an older drawing
                        'There is no without closure for the band collar
                        If udtStyle.UClosure = 0 Or udtStyle.UClosure = 6 Then
                            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                        Else
                            sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar.png"
                        End If
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' The polo collar always uses the NC make image and an NC finished image,
                    ' whatever the closure. This matches its list, which has no closure-dependent
                    ' steps.
                    Case 7 'Standard Polo and Mandarin collar with no facing
                        'Make and step 2 pics
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\MakeNC" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\NC\NC" & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    ' Lapped hood case: two numbered make images, Collar1 and Collar2, then the
                    ' closure image, with dividers between all three.
                    Case 10 'Lapped collar front hang
                        'No Make Pic
                        'Since this is not a band type collar, the second step is the
                        'bound neckline and the third is the collar tipped back over it
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar1.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\MAKE\Make" & sCollarStyle & "Collar2.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                        InsertImageDivider()
                        sImageName = udtImagePath.GuideSheets & "COLLARS\" & sFClosure & "\" & sFClosure & sCollarStyle & "Collar.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

        End Select

    End Sub

End Module
