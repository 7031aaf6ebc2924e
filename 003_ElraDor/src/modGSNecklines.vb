''' <summary>
''' Builds the neckline, facing and lining steps of a sewing guide sheet by adding titled, numbered
''' instruction lists to the caller's body text and placing illustration images. NecklineGuideSheet
''' reads the style name, gbComboFacing and the numeric neckline, closure and collar codes in
''' udtStyle, and hands off to at most one step writer. The clean-finish, casing, lining and
''' slit-facing writers are called directly by other code. Each step writer bumps giStepCounter
''' once, then inserts a divider and a title. It then emits blocks of AppendListItem calls, each
''' bracketed by SetListCounter and CreateNumberedList. It places pictures either through shared
''' picture routines or by building paths under udtImagePath.GuideSheets. The module-level strings
''' hold titles, closure abbreviations and image paths between calls, so a value such as sFClosure
''' stays as last set until another writer reassigns it.
''' </summary>
Module modGSNecklines
    ''' <summary>
    ''' Scratch path for single images. Each writer rebuilds it from udtImagePath.GuideSheets plus a
    ''' relative file path just before each PlaceImageWithCaptionAbove call, so its earlier value
    ''' never matters.
    ''' </summary>
    Private sImageName As String = ""
    ''' <summary>
    ''' sImageName1 to sImageName3 hold the paths passed together to PlaceImagesTwoWithCaption or
    ''' PlaceImagesThreeWithCaption. Like sImageName, they are rebuilt right before each use.
    ''' </summary>
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    Private sImageName3 As String = ""
    ''' <summary>
    ''' Reassigned by every step writer just before InsertStepTitle. Only NecklineGuideSheetShawl
    ''' builds it from style data; the rest use fixed literals.
    ''' </summary>
    Private sStepTitle As String = "" 'Step title, ex Cut Fabric

    ''' <summary>
    ''' Column span passed to every SetListCounter and SetBulletListCounter call in this module, so
    ''' all numbered and bullet lists share one span. ReadOnly keeps it fixed across writers.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Front closure abbreviation loaded from GetGSFrontClosureAbbr. CleanFinishNeckline uses it as
    ''' both a folder name and a file name prefix. SewClassicJacketLining may overwrite it with SEP,
    ''' INV or ZIP, and that value stays until another writer reloads it.
    ''' </summary>
    Private sFClosure As String = ""
    ''' <summary>
    ''' Back closure abbreviation loaded from GetGSBackClosureAbbr. CleanFinishBackNeckline uses it
    ''' to pick both the folder and the file prefix of the back neckline image.
    ''' </summary>
    Private sBClosure As String = ""
    ''' <summary>
    ''' sFNeck, sFHemShape and sBHemShape are refreshed from their GetGS helpers at the start of
    ''' some writers. As module fields, they keep the last value set between calls.
    ''' </summary>
    Private sFNeck As String = ""
    Private sFHemShape As String = ""
    Private sBHemShape As String = ""
    ''' <summary>
    ''' Set to "Hem" when gbGSIsSeamHem is true. NecklineGuideSheetGeneral and its knit variant
    ''' clear it to empty first. NecklineGuideSheetShawl assigns it only when the flag is true, so
    ''' otherwise any earlier value remains.
    ''' </summary>
    Private sFacingHem As String = ""
    ''' <summary>
    ''' Front style key, set and read only in CleanFinishNeckline to choose which illustration it
    ''' places.
    ''' </summary>
    Private sFStyle As String = ""

    '*****************************************************************************************************
    'Procedure : NecklineGuideSheet
    'DateTime  : 3/13/2020 16:18
    'Purpose   : Select the neckline method based on style, facing style, facing hem and closure.
    '          :
    '*****************************************************************************************************
    '
    Friend Sub NecklineGuideSheet(ByRef sBodyText As String)

        ' Style names are checked before any neckline code, so a named style always gets its
        ' writer regardless of the front or back neckline codes or gbComboFacing. The string cases
        ' must match the style text exactly.
        Select Case udtStyleText.UStyle
            Case "Ballet"
                NecklineGuideSheetGeneralKNIT(sBodyText)
            ' These strap, halter and sundress styles share one facing that covers the neckline
            ' and the armholes together.
            Case "Halter", "Off Shoulder", "Strapped", "Sundress", "Sari Blouse Sundress",
                   "Sari Blouse Halter", "Sari Blouse Off Shoulder"
                NecklineGuideSheetCombinationFacings(sBodyText)
            ' Both peasant styles get the bias-tape elastic casing, the same writer that front
            ' neckline code 100 reaches below.
            Case "Peasant", "Empire Peasant"
                NecklineGuideSheetElastic(sBodyText)
            Case Else

                ' For every style not named above, a combination facing overrides all neckline
                ' codes. The front and back codes are examined only when gbComboFacing is off.
                If gbComboFacing = True Then
                    NecklineGuideSheetCombinationFacings(sBodyText)
                Else


                    ' Front neckline codes are tried first. Every branch here that calls a writer
                    ' exits at once, so the back checks and the general fallback cannot add a
                    ' second step. A code matching no case drops through to the back neckline
                    ' checks. So does a diamond-list code whose closure is not 0 or 6.
                    Select Case udtStyle.FNeckline
                        Case Is = 20
                            NecklineGuideSheetCowls(sBodyText)
                            Exit Sub

                        Case Is = 100
                            NecklineGuideSheetElastic(sBodyText)
                            Exit Sub

                        ' Example: FNeckline 45 with UClosure 0 writes the diamond step and
                        ' returns. With UClosure 2, the inner Select matches nothing and control
                        ' moves on to the BNeckline checks.
                        Case Is = 9, 10, 18, 45, 46, 50, 51, 56, 59
                            Select Case udtStyle.UClosure
                                Case Is = 0, 6
                                    SewDiamondNeckline(sBodyText)
                                    Exit Sub
                            End Select

                        Case Is = 12, 14, 34, 35, 42
                            NecklineGuideSheetShawl(sBodyText)
                            Exit Sub

                        ' Code 11 depends on the collar. CollarStyle 28 uses the general facing
                        ' sheet; any other collar gets the lapel and notched collar sheet. Both
                        ' paths return.
                        Case Is = 11
                            If udtStyle.CollarStyle = 28 Then
                                NecklineGuideSheetGeneral(sBodyText)
                            Else
                                NecklineGuideSheetLapels(sBodyText)
                            End If
                            Exit Sub
                        Case Is = 60
                            SewTunicNeckline(sBodyText)
                            Exit Sub
                    End Select

                    ' Reached only when the front code did not already produce a step. Back codes
                    ' 19 and 28 always write their own step and return.
                    Select Case udtStyle.BNeckline
                        Case Is = 19
                            NecklineGuideSheetCowls(sBodyText)
                            Exit Sub

                        Case Is = 28
                            Select Case udtStyle.FNeckline
                                Case Is = 9, 10, 18, 45, 46, 50, 51, 56, 59
                                    Select Case udtStyle.UClosure
                                        Case Is = 0, 6
                                            SewDiamondNeckline(sBodyText)
                                    End Select
                            End Select
                            ' Every back code 28 that gets this far ends with the knotted neckline
                            ' step and returns, so the general fallback is skipped.
                            SewKnottedNeckline(sBodyText)
                            Exit Sub

                        ' These back codes match with an empty body, so they continue to the
                        ' ProgramFlag check and the general facing sheet.
                        Case Is = 8, 9, 10, 11, 12, 13, 15, 16, 17, 18, 22, 29, 34, 35, 36

                        ' For these back codes, a front code from the diamond list still gets the
                        ' diamond step when UClosure is not 0 or 6 and BClosure is 0. Example:
                        ' FNeckline 50, UClosure 2, BNeckline 7 and BClosure 0 give
                        ' SewDiamondNeckline. The same values with BClosure 1 fall through to the
                        ' general sheet.
                        Case Is = 7, 14, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 37, 41, 42
                            Select Case udtStyle.FNeckline
                                Case Is = 9, 10, 18, 45, 46, 50, 51, 56, 59
                                    Select Case udtStyle.UClosure
                                        Case Is = 0, 6
                                        Case Else
                                            Select Case udtStyle.BClosure
                                                Case Is = 0
                                                    SewDiamondNeckline(sBodyText)
                                                    Exit Sub
                                                Case Else
                                            End Select
                                    End Select
                            End Select
                    End Select


                    ' Fallback for every combination not handled above. When ProgramFlag is 4, no
                    ' neckline step is written at all and sBodyText comes back unchanged from this
                    ' method.
                    If udtGlobal.ProgramFlag <> 4 Then
                        NecklineGuideSheetGeneral(sBodyText)
                    End If

                End If
        End Select

    End Sub
    '***********************************************************************************************************************
    'Procedure : NecklineGuideSheetGeneral
    'DateTime  : 6/10/2008 16:08
    'Purpose   :
    '***********************************************************************************************************************
    '
    Friend Sub NecklineGuideSheetGeneral(ByRef sBodyText As String)

        ' Refreshes the shared closure, neckline and facing-hem fields for this sheet. sFacingHem
        ' is reset to empty before the flag test, so a value from an earlier call cannot carry
        ' over.
        sFClosure = GetGSFrontClosureAbbr()
        sFNeck = GetGSFNeckAbbr()
        sFacingHem = ""
        If gbGSIsSeamHem Then
            sFacingHem = "Hem"
        End If

        sStepTitle = "Sew Neckline and Facing"   'Step title, ex Cut Fabric
        ' The counter is bumped once per step writer, before the divider and title. Every writer
        ' in this module uses the same counter, divider, title order.
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)

        ' The zipper warning appears only when three conditions hold: a hemline treatment is set
        ' (above 0 and not 6), the garment has a front or back zipper (UClosure 2 or BClosure 1),
        ' and ZipperType is 3. Example: HemlineTreatment 2, UClosure 2 and ZipperType 3 add the
        ' note naming the treatment text from udtStyleText. ZipperType 1 adds nothing.
        If udtStyle.HemlineTreatment > 0 And Not udtStyle.HemlineTreatment = 6 Then
            If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
                If udtSetting.ZipperType = 3 Then
                    InsertNote("IMPORTANT - Follow the instructions below for attaching the " & udtStyleText.HemlineTreatment _
                        & " hemline treatment and inserting the separating zipper PRIOR to attaching the neckline facings.", sBodyText)
                End If
            End If
        End If

        InsertBlankRow(sBodyText)

        ' Front codes 25 and 38 are gathered necklines. The front gets two basting rows instead of
        ' staystitching. The facings are staystitched only when CollarStyle is 0 or NeckFinish is
        ' 100. Every other code gets the plain staystitch block.
        Select Case udtStyle.FNeckline
            Case Is = 25, 38
                InsertStepLabel("Prepare Necklines", sBodyText)
                ' New items belong between a SetListCounter call and its CreateNumberedList, the
                ' bracket every list block in this module uses.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Stitch two rows of basting along the front neckline between the marking symbols.", sBodyText)
                AppendListItem("Staystitch just inside the seam line along the neck edge of the back neckline.", sBodyText)

                If udtStyle.CollarStyle = 0 Or udtStyle.NeckFinish = 100 Then
                    AppendListItem("Staystitch just inside the seam line along the neck edge of the front and back facing.", sBodyText)
                End If
                CreateNumberedList(sBodyText)

            Case Else

                InsertStepLabel("Staystitch Necklines", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)


                ' Code 24 replaces the garment staystitch item with four pleat items. The facing
                ' staystitch item after this Select is added in both cases.
                Select Case udtStyle.FNeckline
                    Case Is = 24
                        AppendListItem("Fold the neckline pleats along the center line of each pleat matching the two outside lines.", sBodyText)
                        AppendListItem("Stitch each pleat, if desired, along the outside line.", sBodyText)
                        AppendListItem("Press each pleat.  Pleats can be pressed toward the center front or shoulder seam, as desired.", sBodyText)
                        AppendListItem("Baste the pleats in place along the neckline seam.", sBodyText)
                    Case Else
                        AppendListItem("Staystitch just inside the seam line along the neck edge of the garment front and back.", sBodyText)
                End Select

                AppendListItem("Staystitch just inside the seam line along the neck edge of the front and back facing.", sBodyText)
                CreateNumberedList(sBodyText)

        End Select

        InsertStepLabel("Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front neck facing to back neck facing at the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired and press.", sBodyText)
        ' Lining 2 omits the item for finishing the facings' raw outer edges. Any other lining
        ' value keeps it.
        If Not udtStyle.Lining = 2 Then
            AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)

        ' Follows the preparation choice above. Codes 25 and 38, which were basted, pull up the
        ' basting to fit the facing. All other codes are pinned and stitched directly.
        Select Case udtStyle.FNeckline
            Case Is = 25, 38
                AppendListItem("With RIGHT SIDES together, pin the neckline facing to the garment matching shoulder seams, center front, " &
                       "center, back and matching symbols.", sBodyText)
                AppendListItem("Pull the basting stitches to gather the garment neckline to fit the facing " &
                               "neckline and pin and stitch in place.", sBodyText)
            Case Else
                AppendListItem("With RIGHT SIDES together, pin and stitch the neckline facing to the garment matching shoulder " &
                               "seams and center front and center back.", sBodyText)
        End Select


        ' Only UClosure 3 or 4 adds a hem-end item. Peplum, Tail Coat and Jeans add none, and Tie
        ' Front and Weskit always stitch the shaped hemline. Other styles stitch the shaped
        ' hemline for HemShape 3, 4, 7 or 11. Otherwise they stitch across the facing bottom, but
        ' only when HemlineTreatment is 0 or 6. Example: UClosure 3, a style not named here,
        ' HemShape 1 and HemlineTreatment 2 add nothing.
        Select Case udtStyle.UClosure
            Case Is = 3, 4
                Select Case udtStyleText.UStyle
                    Case Is = "Peplum", "Tail Coat", "Jeans"
                        ' nothing to do here

                    Case Is = "Tie Front", "Weskit"
                        AppendListItem("Stitch along the shaped hemline to the sideseam.", sBodyText)
                    Case Else
                        Select Case udtStyle.HemShape
                            Case Is = 3, 4, 7, 11
                                AppendListItem("Stitch along the shaped hemline to the sideseam.", sBodyText)
                            Case Else
                                Select Case udtStyle.HemlineTreatment
                                    Case 0, 6
                                        AppendListItem("Stitch across the bottom of the front facing along the seam line.  Trim the hem" &
                                                 " allowance just to facing seam line, as shown.", sBodyText)
                                End Select
                        End Select
                End Select
        End Select

        ' This list always holds at least the pin-and-stitch item from the Select above, so it is
        ' never empty even when no hem-end item was added.
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)


        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " & _
                 "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment and tack in place.", sBodyText)
        ' These checks are independent, so more than one can apply. A zipper (UClosure 2 or
        ' BClosure 1) turns the facing ends along the tape. BClosure 4 adds shoulder fasteners,
        ' and BClosure 2 adds a center back fastener. Example: UClosure 2 with BClosure 4 adds
        ' both the tape item and the shoulder item.
        If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
            AppendListItem("Turn the short ends of the facings to the inside along the zipper tape and stitch to secure.", sBodyText)
        End If
        If udtStyle.BClosure = 4 Then
            AppendListItem("Attach buttons and buttonholes, snaps, or hook and loop tape along the back shoulder lines.", sBodyText)
        End If
        If udtStyle.BClosure = 2 Then
            AppendListItem("Attach a hook and eye or button and loop to the back neck facing at the center back.", sBodyText)
        End If

        ' Back code 29 adds the lacing eyelet item; other back codes add nothing here.
        Select Case udtStyle.BNeckline
            Case Is = 29
                AppendListItem("Attach eyelets or stitch buttonholes for the lacings.", sBodyText)
        End Select

        CreateNumberedList(sBodyText)

        ' The picture set follows the style name: the listed styles use StyleNecklinePics, and all
        ' others use NecklinePics. Neither call receives sBodyText.
        Select Case udtStyleText.UStyle
            Case Is = "Criss Cross", "One Shoulder", "Tie Front", "Tie Top", "Kaftan One Shoulder", "Sari Blouse One Shoulder"
                StyleNecklinePics()
            Case Else
                NecklinePics()
        End Select

    End Sub

    ''' <summary>
    ''' Knit version of the general facing sheet, reached from the dispatcher for Ballet. It always
    ''' staystitches garment and facing edges and joins the facings at the side seams rather than
    ''' the shoulders. It always finishes the raw edges whatever the Lining value, and ends with
    ''' KnitFacingNecklinePics.
    ''' </summary>
    Friend Sub NecklineGuideSheetGeneralKNIT(ByRef sBodyText As String)

        ' Only the front closure and facing-hem fields are refreshed here. sFNeck keeps whatever
        ' an earlier writer left.
        sFClosure = GetGSFrontClosureAbbr()
        sFacingHem = ""
        If gbGSIsSeamHem Then
            sFacingHem = "Hem"
        End If

        sStepTitle = "Sew Neckline and Facing"   'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Staystitch Necklines", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge of the garment front and back.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge of the front and back facing.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front neck facing to back neck facing at the side seams.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired and press.", sBodyText)
        AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the neckline facing to the garment matching the " &
                       "neckline edges and center front and center back.", sBodyText)

        ' Unlike the general sheet, UClosure 3 or 4 always adds a hem-end item here. HemShape 3,
        ' 4, 7 or 11 gives the shaped hemline; any other shape gives stitching across the facing
        ' bottom. There is no style-name or hemline-treatment check.
        Select Case udtStyle.UClosure
            Case Is = 3, 4
                Select Case udtStyle.HemShape
                    Case Is = 3, 4, 7, 11
                        AppendListItem("Stitch along the shaped hemline to the sideseam.", sBodyText)
                    Case Else
                        AppendListItem("Stitch across the bottom of the front facing along the seam line.  Trim the hem" &
                                                " allowance just to facing seam line, as shown.", sBodyText)
                End Select
        End Select

        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " &
                 "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment and tack in place.", sBodyText)
        ' Zipper closures get the same tape item as in the general sheet.
        If udtStyle.UClosure = 2 Or udtStyle.BClosure = 1 Then
            AppendListItem("Turn the short ends of the facings to the inside along the zipper tape and stitch to secure.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        KnitFacingNecklinePics()

    End Sub
    '***********************************************************************************************************************
    'Procedure : NecklineGuideSheetCowls
    'DateTime  : 6/10/2008 16:08
    'Purpose   : Demonstrates the cut on facing with a Cowl.
    '***********************************************************************************************************************
    '
    Friend Sub NecklineGuideSheetCowls(ByRef sBodyText As String)

        ' Refreshes only the back closure and back hem shape fields; the front fields keep their
        ' last values.
        sBClosure = GetGSBackClosureAbbr()
        sBHemShape = GetGSBHemShape()

        sStepTitle = "Sew Neckline and Facing"   'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("The neckline facings consist of a cut on facing and a separate facing.  The cut on facing is not " &
                   "usually interfaced as it will change the hang of draped or cowl neckline. ", sBodyText)
        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)
        InsertBlankRow(sBodyText)

        ' Front code 33 adds a shoulder pleat block before the back facing. Other codes start
        ' straight at the back facing.
        Select Case udtStyle.FNeckline
            Case Is = 33
                InsertStepLabel("Make the Pleats", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Fold the shoulder pleats matching the marking symbols.", sBodyText)
                AppendListItem("Press each pleat up.", sBodyText)
                AppendListItem("Baste the pleats in place along the shoulder seam.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        InsertStepLabel("Make and Stitch the Back Neck Facing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the BACK neckline facing. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge of the BACK bodice and BACK " &
                 "neckline facing stopping at the shoulder seamlines.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the back neckline facing to the back neckline.", sBodyText)
        AppendListItem("Trim, clip, and finish the seam allowances, as desired, and press.", sBodyText)
        AppendListItem("Press both seam allowances toward the back facing and understitch close to the seam line though the back " &
                 "neckline facing and both seam allowances.", sBodyText)
        AppendListItem("Finish the outside raw edges of the front and back neckline facings, as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Stitch Shoulder Seams and Finish Facing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Reinforce the front shoulder seams and clip to the corners of the stitching.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the garment front to the garment back along the shoulder seams.", sBodyText)
        AppendListItem("Trim and clip the seams.", sBodyText)
        AppendListItem("Press the front facing to the inside along the foldline and tack in place.", sBodyText)
        ' A back zipper (BClosure 1) adds the item for tacking the facing ends to the tape. Other
        ' back closures add nothing.
        Select Case udtStyle.BClosure
            Case Is = 1
                AppendListItem("Fold in each end of the back neckline facing at center back, pin and tack to the zipper tape.", sBodyText)
        End Select
        CreateNumberedList(sBodyText)

        CowlNecklinePics()

    End Sub
    '***********************************************************************************************************************
    'Procedure : NecklineGuideSheetLapels
    'DateTime  : 6/10/2008 16:08
    'Purpose   :  Make Lapel Neckline with Notched Collar
    '***********************************************************************************************************************
    '
    Friend Sub NecklineGuideSheetLapels(ByRef sBodyText As String)


        sFClosure = GetGSFrontClosureAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()

        sStepTitle = "Lapel Neckline with Notched Collar and Facing" 'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("These instructions present a simplified method for constructing a notched collar.  There are " &
                   "no tailoring techniques presented here.  Please consult alternate sources for tailoring methods.", sBodyText)
        InsertNote("The lapel neckline and notched collar have many settings that will drastically vary the " &
                   "appearance of the lapel and notched collar.  Your notched collar and lapel may look quite different " &
                   "from the drawings illustrated as a result.  The steps to complete the lapel neckline and notched " &
                   "collar are identical regardless of the outside style lines.  Seam finishes will vary with the type " &
                   "of fabric and the interfacing selected and are not shown.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Staystitch and Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch just inside the seam line along the garment front neckline and lapel. Clip to the corner " &
                 "formed by the stitching.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the garment back neckline.", sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings and the under collars. If using " &
                       "iron-on interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the front neck facing to the back neck facing " &
                       "at the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired and press.", sBodyText)
        ' As in the general sheet, Lining 2 drops the raw-edge finishing item.
        If Not udtStyle.Lining = 2 Then
            AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
        End If
        AppendListItem("Stay stitch just inside the neck seam line of the front and back neckline facings and the garment front and " &
                       "back.", sBodyText)
        AppendListItem("Clip to the staystitching at the circle marking on the lapel.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Collars", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the UNDER collar to the garment neckline.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the UPPER collar to the facing neckline.", sBodyText)
        AppendListItem("Trim and grade the seam allowances and press the seams open.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Facing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the neckline facing to the garment matching shoulder seams, center front and " &
                 "center back, and collar sections.", sBodyText)
        AppendListItem("Stitch the facing to the garment.", sBodyText)

        ' Here the hem-end item depends only on gbGSStitchFFacingHem, not on the closure, style or
        ' hem shape codes as in the general sheet.
        If gbGSStitchFFacingHem Then
            AppendListItem("Stitch across the bottom of the front facing along the seam line.  Trim the hem allowance as " &
                            "shown.", sBodyText)
        End If

        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " &
                 "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment.", sBodyText)
        AppendListItem("Press the collar and lapel along the roll line.", sBodyText)
        AppendListItem("Slip stitch the back neck facing to the back neck of the garment.", sBodyText)

        CreateNumberedList(sBodyText)

        LapelNeckPics()

    End Sub

    '***********************************************************************************************************************
    'Procedure : NecklineGuideSheetShawl
    'DateTime  : 2/10/2008 10:59
    'Purpose   :
    '***********************************************************************************************************************
    '
    Friend Sub NecklineGuideSheetShawl(ByRef sBodyText As String)

        sFClosure = GetGSFrontClosureAbbr()
        sFHemShape = GetGSFHemShape()
        sBHemShape = GetGSBHemShape()

        If gbGSIsSeamHem Then
            sFacingHem = "Hem"
        End If

        ' The title is built from the front neckline's display text followed by " Collar and
        ' Facing", so it names the collar variant chosen.
        sStepTitle = udtStyleText.FNeckline & " Collar and Facing"    'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertNote("The back neck facing is optional.  To eliminate the back neck facing, " &
                   "stitch the front facing along the back neckline turning under the raw edges.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Stitch Center Back and Shoulder Seams", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch just inside the seam line along the front shoulder seams. Clip to the corner " &
                       "formed by the stitching.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the back neckline.", sBodyText)
        ' Code 12 adds front darts here and matching facing darts in the next block, so garment
        ' and facing are shaped alike.
        If udtStyle.FNeckline = 12 Then
            AppendListItem("Stitch the darts in the garment front near the neck edge. Press the darts toward the center. ", sBodyText)
        End If
        AppendListItem("With RIGHT sides together, stitch the center back seam on the garment front.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front to the back along the shoulders seams and back neckline " &
                       "clipping curves as needed.", sBodyText)
        AppendListItem("Appy desired seam finish and press seams toward neckline.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make the Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("Staystitch just inside the seam line at the back neck edge and shoulder of the front facing. Clip to the " &
                       "corners formed by stitching.", sBodyText)
        AppendListItem("Stitch the center back seam on the front neckline facing.", sBodyText)
        AppendListItem("Apply desired seam finish and press the seam open.", sBodyText)
        If udtStyle.FNeckline = 12 Then
            AppendListItem("Stitch the darts in the facing front near the neck edge. Press the darts toward the center. ", sBodyText)
        End If
        AppendListItem("With RIGHT SIDES together, pin and stitch the facing front neck to the facing back neck at the shoulder " &
                        "seams and along the back neckline clipping curves as needed.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired, and press the seams toward the neckline.", sBodyText)
        If Not udtStyle.Lining = 2 Then
            AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Facing", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, pin and stitch the neckline facing to the garment along the center " &
                 "front seams and neckline.", sBodyText)
        ' Same gbGSStitchFFacingHem rule as the lapel sheet.
        If gbGSStitchFFacingHem Then
            AppendListItem("Stitch across the bottom of the front facing along the seam line.  Trim the hem allowance as " &
                            "shown.", sBodyText)
        End If
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " &
                 "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment.", sBodyText)
        AppendListItem("Lift up the back neck facing and baste to the back neck seamline on the garment.", sBodyText)
        CreateNumberedList(sBodyText)

        NecklinePics()

    End Sub
    '***********************************************************************************************************************
    'Procedure : NecklineGuideSheetCombinationFacings
    'DateTime  : 6/12/2009 15:35
    'Purpose   : Special Facing
    '***********************************************************************************************************************
    '
    Friend Sub NecklineGuideSheetCombinationFacings(ByRef sBodyText As String)

        sStepTitle = "Sew Neckline and Facing"    'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        InsertStepLabel("Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side front and back facing. If using iron-on " &
                       "interfacing, trim the seam allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front facing to the back facing along the shoulder seams.", sBodyText)
        ' UClosure 6 joins only the right side seam of the facings. Every other closure joins both
        ' side seams.
        Select Case udtStyle.UClosure
            Case Is = 6
                AppendListItem("With RIGHT sides together, stitch the front facing to the back facing along the RIGHT side " &
                                "seam only.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, stitch the front facing to the back facing along the side seams.", sBodyText)
        End Select

        AppendListItem("Finish the seam allowances, if desired, and press.", sBodyText)
        AppendListItem("Finish the raw outside edges, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach the Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the facings to the bodice front and back necklines and armholes, as " &
                       "shown.", sBodyText)
        AppendListItem("Stitch the facings along the neckline seams and armholes, as shown.", sBodyText)
        AppendListItem("Clip to the stitching line in each corner of the armholes as shown.", sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line where possible though " &
                       "the facing and both seam allowances.", sBodyText)
        AppendListItem("Turn the garment the garment right side out.", sBodyText)
        CreateNumberedList(sBodyText)

        StyleNecklinePics()

    End Sub

    '***********************************************************************************************************************
    'Procedure : NecklineGuideSheetElastic
    'DateTime  : 2/15/2019 15:35
    'Purpose   : Elastic Neckline
    '***********************************************************************************************************************
    '
    Friend Sub NecklineGuideSheetElastic(ByRef sBodyText As String)

        sStepTitle = "Elastic Neckline"    'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("With RIGHT sides together, stitch the short ends of a piece of single fold bias tape cut to the length of " _
                 & "the neckline seam.", sBodyText)
        AppendListItem("Press the seam open.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the bias tape to the neckline seam.", sBodyText)
        AppendListItem("Trim the seam allowances and clip the curves.", sBodyText)
        AppendListItem("Press the bias tape to the inside of the garment and stitch close to the folded edge leaving an opening " _
                       & "for inserting the elastic.", sBodyText)
        AppendListItem("Cut a piece of elastic to the desired length.", sBodyText)
        AppendListItem("Insert the elastic through the opening in the tape.", sBodyText)
        AppendListItem("Adjust the elastic to fit.", sBodyText)
        AppendListItem("Overlap the ends of the elastic and stitch to secure.", sBodyText)
        AppendListItem("Stitch the opening closed.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Both image paths are fixed in the NC folder, so no closure field is consulted.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCElasticNeckline1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCElasticNeckline2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    '*****************************************************************************************************
    'Procedure : CleanFinishNeckline
    'DateTime  :  3/4/2007 14:20
    'Purpose   : Neckline Clean Finished
    '*****************************************************************************************************
    '
    Friend Sub CleanFinishNeckline(ByRef sBodyText As String)

        ' Scarf Wrap is detected from the style name and bypasses GetGSFrontStyle, so it reaches
        ' its own image case below.
        If udtStyleText.UStyle = "Scarf Wrap" Then
            sFStyle = "Scarf Wrap"
        Else
            sFStyle = GetGSFrontStyle()
        End If

        sFClosure = GetGSFrontClosureAbbr()

        sStepTitle = "Finish Neckline"    'Step title, ex Cut Fabric

        giStepCounter += 1

        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish, apply bias binding, or decorative serging to finish the front and back neckline.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Bandeau, OneShoulder and Scarf Wrap use fixed paths, so only Playsuit, BibTop, Sundress
        ' and the default case depend on sFClosure. Those paths put the abbreviation in both the
        ' folder and the file name. Example: if sFClosure is NC, the default image is
        ' NECKLINES\FRONT\NC\NCCleanFinishNeckline.png under udtImagePath.GuideSheets.
        Select Case sFStyle
            Case "Playsuit", "BibTop"
                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "StraightCleanFinishNeckline.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Bandeau"
                sImageName = udtImagePath.GuideSheets & "NECKLINES\KNITS\BandeauNeckline.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "OneShoulder"
                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCOneShoulderCleanFinish.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Scarf Wrap"
                sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\SNG\SNGScarfWrap.png"
                PlaceImageWithCaptionAbove(sImageName, "")
            Case "Sundress"
                ' Infant sundresses use the straight variant of the closure image; all other
                ' garment types use the regular one.
                Select Case giGarmentType
                    Case Is = gtInfants
                        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "StraightCleanFinishNeckline.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "CleanFinishNeckline.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select

            Case Else
                ' With ProgramFlag 4 and back code 14, a keyhole binding image and a divider come
                ' before the usual front image. Without that back code, both branches place the
                ' same front image.
                Select Case udtGlobal.ProgramFlag
                    Case 4
                        If udtStyle.BNeckline = 14 Then
                            sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\PMVKeyholeBinding.png"
                            PlaceImageWithCaptionAbove(sImageName, "")
                            InsertImageDivider()
                        End If
                        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "CleanFinishNeckline.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                    Case Else
                        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\" & sFClosure & "\" & sFClosure & "CleanFinishNeckline.png"
                        PlaceImageWithCaptionAbove(sImageName, "")
                End Select
        End Select

    End Sub

    '*****************************************************************************************************
    'Procedure : CleanFinishBackNeckline
    'DateTime  :  3/4/2007 14:20
    'Purpose   : Neckline Clean Finished
    '*****************************************************************************************************
    '
    Friend Sub CleanFinishBackNeckline(ByRef sBodyText As String)

        sBClosure = GetGSBackClosureAbbr()

        sStepTitle = "Finish Back Neckline"    'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish or apply bias binding or decorative serging to finish the back neckline.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Example: if sBClosure is NC, this builds NECKLINES\BACK\NC\NCBackNeckline.png under
        ' udtImagePath.GuideSheets.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\BACK\" & sBClosure & "\" & sBClosure & "BackNeckline.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Neckline with a center seam and a cut-out section. The facing is stitched along the neck
    ''' edge and the cut-out, but the center seams are left open. The garment center seam is then
    ''' closed separately and the facing slip stitched shut.
    ''' </summary>
    Friend Sub SewDiamondNeckline(ByRef sBodyText As String)

        sFClosure = GetGSFrontClosureAbbr()

        giStepCounter += 1
        sStepTitle = "Sew Neckline and Facing"   'Step title, ex Cut Fabric
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Staystitch Necklines", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge, center seam, and cut out section of the garment " & _
                 "front and back.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge, center seam, and cut out section of the front and " & _
                 "back facing.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front neck facing to back neck facing at the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired and press.", sBodyText)
        If Not udtStyle.Lining = 2 Then
            AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the neckline facing to the garment matching shoulder seams and center front and " &
                       "center back.", sBodyText)
        AppendListItem("Stitch the facing to the garment along the neck edge and center seam to the circle marking.", sBodyText)
        AppendListItem("Stitch the cut out sections between the circle markings leaving the center seams open.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " &
                 "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the center seam of the garment between the circle markings as shown and " &
                 "stitch being careful not to catch the facing.", sBodyText)
        AppendListItem("Trim the seams and press open.", sBodyText)
        AppendListItem("Press the facing center seams to the inside and align with the garment center seams.", sBodyText)
        AppendListItem("Slip stitch the facings closed.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Back code 28 adds the knot block. From NecklineGuideSheet this happens when a
        ' diamond-list front code with UClosure 0 or 6 meets back code 28, because the front check
        ' returns before any back check runs.
        Select Case udtStyle.BNeckline
            Case Is = 28
                InsertStepLabel("Attach Knot", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT SIDES together, fold the knot in half lengthwise and stitch the two short ends.", sBodyText)
                AppendListItem("Trim the seams, turn right side out and press.", sBodyText)
                AppendListItem("Fold the remaining seam allowances to the inside and press.", sBodyText)
                AppendListItem("Wrap the knot around the neckline as shown and slip stitch along the back side of the knot to " &
                               "secure in place.", sBodyText)
                CreateNumberedList(sBodyText)
        End Select

        NecklinePics()

    End Sub

    ''' <summary>
    ''' Same facing sequence as SewDiamondNeckline, except the knot block is always added and no
    ''' closure field is refreshed. Reached from back code 28 when the front check has not already
    ''' returned.
    ''' </summary>
    Friend Sub SewKnottedNeckline(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Neckline and Facing"   'Step title, ex Cut Fabric
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Staystitch Necklines", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge, center seam, and cut out section of the garment " &
                       "front and back.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge, center seam, and cut out section of the front and " &
                       "back facing.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front neck facing to back neck facing at the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired and press.", sBodyText)
        If Not udtStyle.Lining = 2 Then
            AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)
        End If
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the neckline facing to the garment matching shoulder seams and center front and " &
                       "center back.", sBodyText)
        AppendListItem("Stitch the facing to the garment along the neck edge and center seam to the circle marking.", sBodyText)
        AppendListItem("Stitch the cut out sections between the circle markings leaving the center seams open.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Finish Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " &
                       "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment.", sBodyText)
        AppendListItem("With RIGHT SIDES together, pin the center seam of the garment between the circle markings as shown and " &
                       "stitch being careful not to catch the facing.", sBodyText)
        AppendListItem("Trim the seams and press open.", sBodyText)
        AppendListItem("Press the facing center seams to the inside and align with the garment center seams.", sBodyText)
        AppendListItem("Slip stitch the facings closed.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach Knot", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT SIDES together, fold the knot in half lengthwise and stitch the two short ends.", sBodyText)
        AppendListItem("Trim the seams, turn right side out and press.", sBodyText)
        AppendListItem("Fold the remaining seam allowances to the inside and press.", sBodyText)
        AppendListItem("Wrap the knot around the neckline as shown and slip stitch along the back side of the knot to " &
                               "secure in place.", sBodyText)
        CreateNumberedList(sBodyText)

        NecklinePics()

    End Sub

    ''' <summary>
    ''' Facing for front code 60 that ends up on the outside. The facing's outer edges are
    ''' staystitched, clipped and turned under before attaching. It is then stitched right side to
    ''' the garment's wrong side, pressed to the outside and topstitched.
    ''' </summary>
    Friend Sub SewTunicNeckline(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Neckline and Facing"   'Step title, ex Cut Fabric
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)
        InsertBlankRow(sBodyText)

        InsertStepLabel("Make Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " &
                       "allowances of the interfacing before applying to the facing.", sBodyText)
        AppendListItem("With RIGHT SIDES together, stitch the front neck facing to back neck facing at the shoulder seams.", sBodyText)
        AppendListItem("Finish the shoulder seam allowances, if desired and press.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge of the garment front and back.", sBodyText)
        AppendListItem("Staystitch just inside the seam line along the neck edge and the outside edges of the front and back " &
                       "facing.", sBodyText)
        AppendListItem("Clip the curves, corners, and point just to the staystitching on the outside edge, turn seam allowances to the inside and " &
                       "press as shown.", sBodyText)
        CreateNumberedList(sBodyText)

        InsertStepLabel("Attach and Finish Facings", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Pin FACING RIGHT SIDE to GARMENT WRONG SIDE and stitch the neckline facing to the garment matching shoulder seams and " &
                       "center front and center back.", sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Clip the curves and the point of the neckline.", sBodyText)
        AppendListItem("Press the facing to the OUTSIDE of the garment and topstitch in place.", sBodyText)
        CreateNumberedList(sBodyText)

        NecklinePics()

    End Sub

    ''' <summary>
    ''' Fold-down casing step with one list and a fixed image. NecklineGuideSheet does not route
    ''' here, so callers decide when it applies.
    ''' </summary>
    Friend Sub SewNecklineCasing(ByRef sBodyText As String)

        giStepCounter += 1
        sStepTitle = "Sew Neckline Casing"   'Step title, ex Cut Fabric
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish the raw edges of the front and back neckline.", sBodyText)
        AppendListItem("Fold the neckline casing to the inside along the foldline and press.", sBodyText)
        AppendListItem("Top stitch close to the clean finished edge leaving the casing open at the armholes.", sBodyText)
        CreateNumberedList(sBodyText)
        sImageName = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCNecklineCasing.png"
        PlaceImageWithCaptionAbove(sImageName, "")

    End Sub

    ''' <summary>
    ''' Lining step for the classic jacket: an introductory bullet list, then pleat, construction
    ''' and attachment blocks, each followed by images. The waist-fit suffix and the closure code
    ''' both feed the construction image name. The sleeve items and the third picture appear only
    ''' when SleeveStyle is above 0.
    ''' </summary>
    Friend Sub SewClassicJacketLining(ByRef sBodyText As String)

        ' Fetched once here and reused in the construction image file name.
        Dim sSuffix As String = GetGSWaistFit()

        sFClosure = GetGSFrontClosureAbbr()

        giStepCounter += 1
        sStepTitle = "Sew Classic Lining"   'Step title, ex Cut Fabric
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        ' The bullet list is bracketed by SetBulletListCounter and CreateBulletList, separate from
        ' the numbered-list pairs used for the steps.
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("There are many methods for constructing and inserting linings.  This document does not include specialized tailoring" _
                 & " techniques.  Consult other sewing references for more advanced tailoring methods.", sBodyText)
        AppendBulletItem("The lining for the classic jacket is depicted in the following illustrations.  Steps to complete the lining" _
                         & " for other styles is essentially the same.", sBodyText)
        AppendBulletItem("Linings are generally constructed in the same manner as the outer garment and should be completed prior to " _
                 & "insertion into the garment.", sBodyText)
        AppendBulletItem("Lining seam allowances are usually pressed open.  Seam finishes are not necessary unless the lining fabric" _
                 & " ravels.", sBodyText)
        AppendBulletItem("The garment and sleeve linings should be hemmed shorter than the main garment to prevent them from peeking out.", sBodyText)
        CreateBulletList(sBodyText)

        InsertStepLabel("Sew Center Back Pleat", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste along marked pleat line as shown.", sBodyText)
        AppendListItem("Pull the pleat apart and press flat with the fold line directly on top of the basted" _
                 & " pleat line.", sBodyText)
        AppendListItem("Baste across the top of the pleat to hold in place.", sBodyText)
        AppendListItem("Remove the basting stitches prior to hemming the garment.", sBodyText)
        AppendListItem("Repeat the above steps to complete the action pleat in the back lining.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\BACK\TopCBPleat.png"
        sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        InsertImageDivider()

        InsertStepLabel("Make the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("If the back shoulder line is longer than the front shoulder line, two small circles will be drawn on the back " &
                 "shoulder line.", sBodyText)
        AppendListItem("Bring the two circles together to form a small tuck and baste. Press the tuck toward the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front lining to the back lining at the shoulder seams.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)


        ' A side zipper (UClosure 6) replaces sFClosure with a zipper-type code for the image
        ' name: ZipperType 3 gives SEP, 2 gives INV and anything else ZIP. Because sFClosure is a
        ' module field, this value remains for any later reader until a writer calls
        ' GetGSFrontClosureAbbr again.
        Select Case udtStyle.UClosure
            Case Is = 6
                Select Case udtSetting.ZipperType
                    Case Is = 3
                        sFClosure = "SEP"
                    Case Is = 2
                        sFClosure = "INV"
                    Case Else
                        sFClosure = "ZIP"
                End Select
                ' With ZipperType 3, only the right side seam is stitched. Other zipper types also
                ' stitch the left seam, but only up to the zipper marking.
                Select Case udtSetting.ZipperType
                    Case Is = 3
                        AppendListItem("With RIGHT sides together, stitch the lining front to the" & _
                         " lining back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the sideseam.", sBodyText)
                    Case Else
                        AppendListItem("With RIGHT sides together, stitch the lining front to the" & _
                        " lining back along the RIGHT sideseam from the hemline to the armhole.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the front to the back" & _
                        " along the LEFT sideseam from the hemline to the zipper marking.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the sideseams open.", sBodyText)
                End Select
            Case Else
                AppendListItem("With RIGHT sides together, pin the lining front to the lining back at sideseams" _
                     & " matching marking symbols.", sBodyText)
                AppendListItem("Stitch along the seamline from the hemline to the armhole.", sBodyText)
                AppendListItem("Apply desired seam finish.", sBodyText)
                AppendListItem("Press the sideseams.", sBodyText)
        End Select

        If udtStyle.SleeveStyle > 0 Then
            AppendListItem("Insert the sleeve into the lining armholes in the same manner as the sleeves for the main garment.", sBodyText)
        End If
        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningShoulderTuck.png"
        ' Example: UClosure 6 with ZipperType 2 builds NECKLINES\LININGS\INVLiningClassic, then
        ' the waist-fit suffix, then .png. Other closures use the abbreviation from
        ' GetGSFrontClosureAbbr in the same place.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\LININGS\" & sFClosure & "LiningClassic" & sSuffix & ".png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        InsertImageDivider()

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front and back lining to the front and back neckline facings and stitch to " &
                 "the markings near the hemline.", sBodyText)
        AppendListItem("Fold the garment up, press, and baste along the hemline.", sBodyText)
        AppendListItem("Slipstitch the garment hemline to the garment tucking the side of the hemline inside the facing, as" &
                 " shown.", sBodyText)
        AppendListItem("Remove the basting stitches.", sBodyText)
        AppendListItem("Lay the garment out and smooth the lining along the hemline.", sBodyText)
        AppendListItem("Trim the lining hem allowance along the bottom of the garment hemline.", sBodyText)
        ' Chr(39) inserts an apostrophe character, and each measurement is passed to
        ' SetUnitTextPositions as a pair of alternative texts.
        AppendListItem("Press the lining hemline up twice such that the lining hemline is about " & Chr(39) & " " & SetUnitTextPositions("1/2", "1.25") & " to " _
                       & Chr(39) & " " & SetUnitTextPositions("1", "2.5") & " shorter than the garment.", sBodyText)
        AppendListItem("Slipstitch or clean finish the lining hemline.", sBodyText)
        AppendListItem("Tack the lining to the garment at the seams.", sBodyText)
        ' Sleeved garments get four sleeve lining items; sleeveless ones get an armhole finish
        ' item instead. Either way, this list gains at least one item here.
        If udtStyle.SleeveStyle > 0 Then
            AppendListItem("Hem the sleeve and smooth the lining down over the sleeve along the hemline.", sBodyText)
            AppendListItem("Trim the sleeve lining along the sleeve hemline.", sBodyText)
            AppendListItem("Press the sleeve lining up twice and stitch to secure.", sBodyText)
            AppendListItem("Slipstitch or tack the sleeve lining to the sleeve.", sBodyText)
        Else
            AppendListItem("Clean finish the lining armholes in the same manner as the main garment.", sBodyText)
        End If

        CreateNumberedList(sBodyText)

        ' LiningClassic1 and LiningClassic2 are placed for every garment, with a divider between
        ' them.
        sImageName = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        ' Third lining picture only for sleeved garments, matching the sleeve items in the list
        ' above.
        If udtStyle.SleeveStyle > 0 Then
            InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic3.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        End If

    End Sub

    ''' <summary>
    ''' Same sequence as the classic lining but without the closure-dependent side seam handling.
    ''' Both side seams are always joined in one item, and sFClosure is neither read nor changed.
    ''' </summary>
    Friend Sub SewCasualJacketLining(ByRef sBodyText As String)

        Dim sSuffix As String = GetGSWaistFit()

        giStepCounter += 1
        sStepTitle = "Sew Lining"   'Step title, ex Cut Fabric
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        SetBulletListCounter(sColSpan, sBodyText)
        AppendBulletItem("There are many methods for constructing and inserting linings.  This document does not include specialized tailoring" _
                 & " techniques.  Consult other sewing references for more advanced tailoring methods.", sBodyText)
        AppendBulletItem("The lining for the classic jacket is depicted in the following illustrations.  Steps to complete the lining" _
                         & " for other styles is essentially the same.", sBodyText)
        AppendBulletItem("Linings are generally constructed in the same manner as the outer garment and should be completed prior to " _
                 & "insertion into the garment.", sBodyText)
        AppendBulletItem("Lining seam allowances are usually pressed open.  Seam finishes are not necessary unless the lining fabric" _
                 & " ravels.", sBodyText)
        AppendBulletItem("The garment and sleeve linings should be hemmed shorter than the main garment to prevent them from peeking out.", sBodyText)
        CreateBulletList(sBodyText)

        InsertStepLabel("Sew Center Back Pleat", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste along marked pleat line as shown.", sBodyText)
        AppendListItem("Pull the pleat apart and press flat with the fold line directly on top of the basted" _
                 & " pleat line.", sBodyText)
        AppendListItem("Baste across the top of the pleat to hold in place.", sBodyText)
        AppendListItem("Remove the basting stitches prior to hemming the garment.", sBodyText)
        AppendListItem("Repeat the above steps to complete the action pleat in the back lining.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName1 = udtImagePath.GuideSheets & "\DARTS\DRESS\BACK\TopCBPleat.png"
        sImageName2 = udtImagePath.GuideSheets & "\DARTS\DRESS\FRONT\TopCenterPleats.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        InsertImageDivider()

        InsertStepLabel("Make the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("If the back shoulder line is longer than the front shoulder line, two small circles will be drawn on the back " &
                 "shoulder line.", sBodyText)
        AppendListItem("Bring the two circles together to form a small tuck and baste. Press the tuck toward the center back seam.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front lining to the back lining at the shoulder seams.", sBodyText)
        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)
        ' Side seams are joined in a single item for every closure, where the classic lining
        ' branches on UClosure 6.
        AppendListItem("With RIGHT sides together, stitch the front lining to the back lining at the sideseams.", sBodyText)
        If udtStyle.SleeveStyle > 0 Then
            AppendListItem("Insert the sleeve into the lining armholes in the same manner as the sleeves for the main garment.", sBodyText)
        End If
        AppendListItem("Apply any desired seam finishes and press the seams.", sBodyText)

        CreateNumberedList(sBodyText)
        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningShoulderTuck.png"
        ' The file name is LiningClassic, then the waist-fit suffix, then Seams.png; no closure
        ' code is part of it.
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic" & sSuffix & "Seams.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "", "")

        InsertImageDivider()

        InsertStepLabel("Attach the Lining", sBodyText)
        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front and back lining to the front and back neckline facings and stitch to " &
                 "the markings near the hemline.", sBodyText)
        AppendListItem("Fold the garment up, press, and baste along the hemline.", sBodyText)
        AppendListItem("Slipstitch the garment hemline to the garment tucking the side of the hemline inside the facing, as" &
                 " shown.", sBodyText)
        AppendListItem("Remove the basting stitches.", sBodyText)
        AppendListItem("Lay the garment out and smooth the lining along the hemline.", sBodyText)
        AppendListItem("Trim the lining hem allowance along the bottom of the garment hemline.", sBodyText)
        AppendListItem("Press the lining hemline up twice such that the lining hemline is about " & Chr(39) & " " & SetUnitTextPositions("1/2", "1.25") & " to " _
                       & SetUnitTextPositions("1", "2.5") & " shorter than the garment.", sBodyText)
        AppendListItem("Slipstitch or clean finish the lining hemline.", sBodyText)
        AppendListItem("Tack the lining to the garment at the seams.", sBodyText)
        If udtStyle.SleeveStyle > 0 Then
            AppendListItem("Hem the sleeve and smooth the lining down over the sleeve along the hemline.", sBodyText)
            AppendListItem("Trim the sleeve lining along the sleeve hemline.", sBodyText)
            AppendListItem("Press the sleeve lining up twice and stitch to secure.", sBodyText)
            AppendListItem("Slipstitch or tack the sleeve lining to the sleeve.", sBodyText)
        Else
            AppendListItem("Clean finish the lining armholes in the same manner as the main garment.", sBodyText)
        End If

        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        InsertImageDivider()
        sImageName = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic2.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        If udtStyle.SleeveStyle > 0 Then
            InsertImageDivider()
            sImageName = udtImagePath.GuideSheets & "NECKLINES\LININGS\LiningClassic3.png"
            PlaceImageWithCaptionAbove(sImageName, "")

        End If

    End Sub

    ''' <summary>
    ''' Slit neckline facing written as one numbered list: reinforce the slash, join and attach the
    ''' facing, stitch and slash the slit, then trim and press. Front code 38 replaces garment
    ''' staystitching with ease stitches and gathers the neckline to the facing.
    ''' </summary>
    Friend Sub SewSlitNecklineFacing(ByRef sBodyText As String)

        sStepTitle = "Slit Neckline Facing"   'Step title, ex Cut Fabric
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)
        InsertNote("Trim the lower part of one neckline facing section along the markings as shown before cutting the pattern " _
                   & "on the fabric.", sBodyText)
        InsertNote("Seam finishes will vary with the type of fabric and the interfacing selected and are not shown.", sBodyText)

        ' Unlike the other facing sheets, all items share one list with no step labels, so
        ' numbering runs through the whole step.
        SetListCounter(True, sColSpan, sBodyText)

        AppendListItem("Apply interfacing to the WRONG side of the front and back neckline facings. If using iron-on interfacing, trim the seam " & _
                       "allowances of the interfacing before applying to the facing.", sBodyText)

        ' Code 38 gets ease stitches on the garment and staystitching only on the facing. Every
        ' other code staystitches both.
        Select Case udtStyle.FNeckline
            Case Is = 38
                AppendListItem("Baste two rows of ease stitches along the neck seamline on the garment.", sBodyText)
                AppendListItem("Staystitch just inside the seam line along the neck edge of the front and back facing.", sBodyText)
            Case Else

                AppendListItem("Staystitch just inside the seam line along the neck edge of the garment front and back.", sBodyText)
                AppendListItem("Staystitch just inside the seam line along the neck edge of the front and back facing.", sBodyText)
        End Select


        AppendListItem("Reinforce the slash opening as shown.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the front neck facing to back neck facing at the shoulder seams.", sBodyText)
        AppendListItem("Finish the seam allowances, if desired and press.", sBodyText)
        AppendListItem("Finish the outside raw edges of the front and back facings as desired.", sBodyText)

        ' The attachment follows the preparation above: code 38 pulls up the basting threads to
        ' gather before stitching, while others are pinned and stitched directly.
        Select Case udtStyle.FNeckline
            Case Is = 38
                AppendListItem("With RIGHT sides together, pin the neckline facing to the garment matching shoulder seams and centers.", _
                               sBodyText)
                AppendListItem("Pull up the basting threads to gather the neckline evenly distributing the fullness and pinning as you go.", _
                               sBodyText)
                AppendListItem("Stitch the facing to the garment along the neck seam.", sBodyText)
            Case Else
                AppendListItem("With RIGHT sides together, pin and stitch the neckline facing to the garment matching shoulder " & _
                "seams and center front and center back.", sBodyText)
        End Select

        AppendListItem("Stitch along the slash opening as marked.", sBodyText)
        AppendListItem("Slash down through the slit opening to but not through the stitching at the point, as shown.", sBodyText)
        AppendListItem("Trim and grade the seam allowances keeping the garment seam wider than the facing seam.", sBodyText)
        AppendListItem("Press both seam allowances toward the facing and understitch close to the seam line though the facing " & _
                       "and both seam allowances.", sBodyText)
        AppendListItem("Press the facing to the inside of the garment and tack in place.", sBodyText)
        CreateNumberedList(sBodyText)

        ' PlaceStaystitching is called before the three image groups. The groups are separated by
        ' dividers.
        PlaceStaystitching()

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\INT\FRONT\NC\NCSlitINT.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\INT\BACK\NC\NCJewelINT.png"
        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\FRONT\NC\NCMakeSlitFacing.png"
        ' Captions are matched to the images in order, so the third image gets an empty caption.
        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

        InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCSlitFacing.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\NCJewelFacing.png"
        PlaceImagesTwoWithCaption(sImageName1, sImageName2, "Front", "Back")

        InsertImageDivider()

        sImageName1 = udtImagePath.GuideSheets & "NECKLINES\FRONT\NC\NCSlitFacingTrim.png"
        sImageName2 = udtImagePath.GuideSheets & "NECKLINES\BACK\NC\NCJewelFacingTrim.png"
        sImageName3 = udtImagePath.GuideSheets & "NECKLINES\MAKE\UnderstitchFacing.png"
        PlaceImagesThreeWithCaption(sImageName1, sImageName2, sImageName3, "Front", "Back", "")

    End Sub

End Module
