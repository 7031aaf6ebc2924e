''' <summary>
''' Builds the sewing-instruction text and pictures for the dart, pleat, princess-seam, panel,
''' gather and back-vent steps of a guide sheet, choosing wording from the shared style settings in
''' udtStyle, udtStyleText and udtGlobal. Each Sew routine follows the same order: bump
''' giStepCounter, insert an image divider and the step title, open a list with SetListCounter, add
''' items with AppendListItem, close the list with CreateNumberedList, then place the step's
''' pictures. All text builds up in the caller's sBodyText, which is passed ByRef through every
''' helper, so steps appear in the order the routines are called. SewUpperDarts acts as a dispatcher
''' that may hand off to the panel, vent and action-pleat routines. The module-level title, garment
''' and image fields are scratch values that each routine overwrites.
''' </summary>
Module modGSDarts
    ''' <summary>
    ''' Scratch path for the next picture. Each routine that places a picture sets it just before
    ''' PlaceImageWithCaptionAbove, so no value is relied on between steps.
    ''' </summary>
    Private sImageName As String = ""
    Private sImageName1 As String = ""
    Private sImageName2 As String = ""
    ''' <summary>
    ''' Holds the current step's heading. Every routine that writes a step sets it just before
    ''' InsertStepTitle.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' The same value is handed to every SetListCounter call in this module, so all lists here are
    ''' opened with one shared setting.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"
    ''' <summary>
    ''' Garment word shared between routines. SewUpperDarts fills it for the step title, and
    ''' SewInsetPanelStyle refills it from a different lookup to pick the picture folder.
    ''' </summary>
    Private sGarment As String = ""

    ''' <summary>
    ''' Writes the upper-garment dart and pleat step, or redirects to a panel, vent or action-pleat
    ''' step. bMakeDarts alone decides whether a lone vent or action pleat replaces the darts step.
    ''' Either flag being True adds the darts list.
    ''' </summary>
    Friend Sub SewUpperDarts(bMakeDarts As Boolean, bBMakeDarts As Boolean, ByRef sBodyText As String)
        sGarment = GetGSLowerDartsGarmentType()
        ' Pants and Skirt are dropped from the title. For example, a "Dress" garment gives "Sew
        ' Dress Darts", while a skirt leaves only the wording around an empty garment word.
        If sGarment = "Pants" Or sGarment = "Skirt" Then sGarment = ""

        ' Panel styles, chosen by style text or by FDarts = 10, skip the darts step entirely. The
        ' called routine writes its own step and counter increment, and nothing after the outer
        ' End If runs for them.
        If udtStyleText.UStyle = "Panel" Or udtStyle.FDarts = 10 Or udtStyleText.UStyle = "Panel Shirt" Then
            ' ProgramFlag 1 gets the full panel-seam step. Every other flag value gets the
            ' inset-panel variant.
            Select Case udtGlobal.ProgramFlag
                Case 1
                    SewPanelStyle(sBodyText)
                Case Else
                    SewInsetPanelStyle(sBodyText)
            End Select
        Else
            ' With bMakeDarts False, a back vent (BDarts 11) or action pleat (BDarts 10) becomes
            ' the only step and the method returns early, so no darts step is written. When
            ' bMakeDarts is True, the same back treatments are still added, but after the darts
            ' step.
            If bMakeDarts = False Then
                If udtStyle.BDarts = 11 Or udtStyle.BDarts = 10 Then
                    If (udtStyle.BDarts = 11) Then
                        SewBackVent(sBodyText)
                    ElseIf (udtStyle.BDarts = 10) Then
                        SewBackActionPleat(sBodyText)
                    End If
                    Exit Sub
                End If
            End If

            ' From here on a step is always written, even when neither flag is set and no pleat
            ' condition holds. In that case the title and pictures appear without any list.
            giStepCounter += 1
            sStepTitle = "Sew " & sGarment & " Darts"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            ' Either the front or the back flag enables the darts list, because its wording covers
            ' sewing front and back darts together.
            If bMakeDarts = True Or bBMakeDarts = True Then
                InsertStepLabel("Sew Darts", sBodyText)
                ' SetListCounter opens each list before its items, and CreateNumberedList closes
                ' it afterwards. Every list in this module keeps that pairing, so adding items
                ' outside the pair would leave them out of a numbered list.
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Sew all front and back darts at the same time unless otherwise instructed.", sBodyText)
                AppendListItem("Always stitch darts from the wide end to the point.", sBodyText)
                AppendListItem("Backstitch at the point of a dart into the dart fold or tie the thread ends at the point by hand.", sBodyText)
                AppendListItem("Vertical darts are pressed toward the center front or center back of the garment.", sBodyText)
                AppendListItem("Horizontal darts are pressed downward.", sBodyText)
                ' A Lining value of 2 adds a line telling the sewer to repeat the steps for the
                ' lining. Any other value adds nothing. The same rule recurs in the later lists.
                If udtStyle.Lining = 2 Then
                    AppendListItem("Repeat the above steps for the lining.", sBodyText)
                End If
                CreateNumberedList(sBodyText)
            End If

            ' Pleat wording needs both a torso dart count above zero and the waist-pleat setting
            ' on the same side. For example, two front torso darts with FWaistPleats False and no
            ' back match produce no pleat list. This check does not depend on the dart flags, so
            ' one step can hold both lists.
            If (((udtStyle.NumFTorsoDarts > 0) And udtStyle.FWaistPleats) Or
                ((udtStyle.NumBTorsoDarts > 0) And udtStyle.BWaistPleats)) Then
                InsertStepLabel("Sew Pleats", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("Sew all front and back pleats at the same time unless otherwise instructed.", sBodyText)
                AppendListItem("With RIGHT sides together, fold the pleat along the center line and press.", sBodyText)
                AppendListItem("Stitch along the marked stitching lines and backstitch on each end.", sBodyText)
                AppendListItem("Vertical pleats are pressed toward the center front or center back of the garment.", sBodyText)
                AppendListItem("Horizontal pleats are pressed downward.", sBodyText)
                If udtStyle.Lining = 2 Then
                    AppendListItem("Repeat the above steps for the lining.", sBodyText)
                End If
                CreateNumberedList(sBodyText)
            End If

            ' Pictures come after both lists. UpperDartPics receives the same two flags to choose
            ' which ones to show.
            UpperDartPics(bMakeDarts, bBMakeDarts)

            ' This is reached with BDarts 10 or 11 only when bMakeDarts is True. The back
            ' treatment therefore follows the darts step as a separate step instead of replacing
            ' it.
            If udtStyle.BDarts = 11 Then
                SewBackVent(sBodyText)
            ElseIf udtStyle.BDarts = 10 Then
                SewBackActionPleat(sBodyText)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes one princess-seam step whose lists depend on ProgramFlag and on the front and back
    ''' flags. ProgramFlag 2 uses a single combined list for front and back. Other values give the
    ''' front and back their own labelled lists, each split into two when the style has a center
    ''' panel.
    ''' </summary>
    Friend Sub SewPrincessSeams(bMakePrincess As Boolean, bBMakePrincess As Boolean, ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Princess Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The pictures are placed on both paths, each time with the same two flags.
        If udtGlobal.ProgramFlag = 2 Then
            SetListCounter(True, sColSpan, sBodyText)
            AppendListItem("With RIGHT sides together stitch the front to the side front and the back to the side back along the princess seams matching the marking symbols.", sBodyText)
            AppendListItem("Apply desired seam finish.", sBodyText)
            AppendListItem("Press the princess seams flat.", sBodyText)
            CreateNumberedList(sBodyText)
            PrincessSeamsPics(bMakePrincess, bBMakePrincess)
        Else
            ' If neither flag is set and ProgramFlag is not 2, the step keeps its title and
            ' pictures but has no list.
            If bMakePrincess = True Then
                ' FDarts 13 selects the wording for a front with a separate center front panel. It
                ' joins the front in two passes: front to center front panel, then center front
                ' panel to side front.
                If udtStyle.FDarts = 13 Then

                    'CENTER FRONT PANEL
                    InsertStepLabel("Sew Front", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch a row of reinforcement stitches just inside the stitching line on the front, center front, and side front from the top of the princess seam to just below the top matching symbol.", sBodyText)
                    AppendListItem("Clip along the curve where necessary just to the stitching line but not through it.", sBodyText)
                    AppendListItem("With RIGHT sides together and the CENTER front panel on top, pin the front to the center front panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the princess seam flat.", sBodyText)
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Repeat the above steps for the lining.", sBodyText)
                    End If
                    CreateNumberedList(sBodyText)

                    'SIDE FRONT PANEL
                    InsertStepLabel("Sew Side Front", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, pin the center front panel to the side front along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("Clip the curved edges where necessary.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the princess seam flat.", sBodyText)
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Repeat the above steps for the lining.", sBodyText)
                    End If
                    CreateNumberedList(sBodyText)
                Else
                    'FRONT PANEL
                    InsertStepLabel("Sew Front", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch a row of reinforcement stitches just inside the stitching line on the front and side front from the top of the princess seam to just below the top matching symbol.", sBodyText)
                    AppendListItem("Clip along the curve where necessary just to the stitching line but not through it.", sBodyText)
                    AppendListItem("With RIGHT sides together and the SIDE front on top, pin the front to the side front along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the princess seam flat.", sBodyText)
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Repeat the above steps for the lining.", sBodyText)
                    End If
                    CreateNumberedList(sBodyText)
                End If
            End If

            ' BDarts 4 plays the same role for the back, choosing the two-list center back
            ' wording.
            If bBMakePrincess = True Then
                If udtStyle.BDarts = 4 Then
                    'CENTER BACK PANEL
                    InsertStepLabel("Sew Back", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch a row of reinforcement stitches just inside the stitching line on the back, center back, and side back from the top of the princess seam to just below the top matching symbol.", sBodyText)
                    AppendListItem("Clip the curve just to the stitching line but not through it.", sBodyText)
                    AppendListItem("With RIGHT sides together and the CENTER back panel on top, pin the back to the center backpanel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("Clip the curved edges where necessary.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the princess seam flat.", sBodyText)
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Repeat the above steps for the lining.", sBodyText)
                    End If
                    CreateNumberedList(sBodyText)

                    'SIDE BACK PANEL
                    InsertStepLabel("Sew Side Back", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, pin the center back panel to the side back along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("Clip the curved edges where necessary.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the princess seam flat.", sBodyText)
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Repeat the above steps for the lining.", sBodyText)
                    End If
                    CreateNumberedList(sBodyText)
                Else
                    InsertStepLabel("Sew Back", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("Stitch a row of reinforcement stitches just inside the stitching line on the back and side back from the top of the princess seam to just below the top matching symbol.", sBodyText)
                    AppendListItem("Clip along the curve where necessary just to the stitching line but not through it.", sBodyText)
                    AppendListItem("With RIGHT sides together and the SIDE back on top, pin the back to the side back along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the princess seam flat.", sBodyText)
                    If udtStyle.Lining = 2 Then
                        AppendListItem("Repeat the above steps for the lining.", sBodyText)
                    End If
                    CreateNumberedList(sBodyText)
                End If
            End If
            ' Pictures for this path are placed once, after both sides, with the same flags
            ' deciding which are shown.
            PrincessSeamsPics(bMakePrincess, bBMakePrincess)
        End If
    End Sub

    ''' <summary>
    ''' Writes the panel-seam step for panel styles when ProgramFlag is not 1. All items go into one
    ''' numbered list, which ends with a shared seam-finish item.
    ''' </summary>
    Friend Sub SewInsetPanelStyle(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Panel Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)

        ' Only the exact text "Front" joins just the front to the side panel. Any other InsetPanel
        ' value, including an empty one, joins both front and back to it.
        Select Case udtStyleText.InsetPanel
            Case "Front"
                ' Ruching replaces plain pinning with two rows of ease stitches that are pulled up
                ' to gather the panel. The distance text comes from SetUnitTextPositions, given
                ' the "1/8" and "0.3" forms.
                If udtStyle.Ruching = True Then
                    AppendListItem("Baste two rows of ease stitches along each side of the front panel.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the front to the side panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Pull up the basting stitches to evenly gather the panel to the side front, pin and stitch.", sBodyText)
                Else
                    AppendListItem("With RIGHT sides together, pin the front to the side panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                End If
            Case Else
                If udtStyle.Ruching = True Then
                    AppendListItem("Baste two rows of ease stitches along each side of the side panel.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the front to the side panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Pull up the basting stitches to evenly gather the panel to the front and pin.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the back to the side panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Pull up the basting stitches to evenly gather the panel to the back and pin.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                Else
                    AppendListItem("With RIGHT sides together, pin the front to the side panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                    AppendListItem("With RIGHT sides together, pin the back to the side panel along the princess seam matching the marking symbols.", sBodyText)
                    AppendListItem("Stitch along the seam line from the hem to the top of the princess seam.", sBodyText)
                End If
        End Select
        AppendListItem("Apply desired seam finish and press seams.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The picture name is built from the garment folder, the InsetPanel text and an optional
        ' "Ruched" suffix. For example, garment "Dress", InsetPanel "Side" and ruching give
        ' GuideSheets & "DARTS\Dress\FRONT\InsetPanelSideRuched.png".
        Dim sRuching As String = ""
        If udtStyle.Ruching = True Then sRuching = "Ruched"

        ' This overwrites the garment word left by SewUpperDarts with the lookup used for
        ' upper-dart pictures.
        sGarment = GetGSGarmentTypeForUpperDarts()
        sImageName = udtImagePath.GuideSheets & "DARTS\" & sGarment & "\FRONT\InsetPanel" & udtStyleText.InsetPanel & sRuching & ".png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Fixed panel-seam step used when ProgramFlag is 1. The darts, reinforcement, clipping and
    ''' both side-panel seams go into one list, with no lining or ruching variants.
    ''' </summary>
    Friend Sub SewPanelStyle(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Panel Seams"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Stitch the front bust dart and back shoulder dart.", sBodyText)
        AppendListItem("Stitch a row of reinforcement stitches just inside the stitching line on the front, back, and side panel seams from the top of the panel seam to just below the top matching symbol.", sBodyText)
        AppendListItem("Clip along the curve just to the stitching line but not through it.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the front to the side panel along the panel seam matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line from the hem to the top of the panel seam.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the back to the side panel along the panel seam matching the marking symbols.", sBodyText)
        AppendListItem("Stitch along the seam line from the hem to the top of the panel seam.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Reuses the princess-seam pictures with only the first flag set.
        PrincessSeamsPics(True, False)
    End Sub

    ''' <summary>
    ''' Gathered-shoulder step with a fixed list and one picture. The ease-stitch distance again
    ''' comes from SetUnitTextPositions.
    ''' </summary>
    Friend Sub SewShoulderDartGathers(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Shoulder Gathers"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste two rows of ease stitches along the seamline between the circle markings on the front shoulder seam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Pin the front shoulder seam to the back shoulder seam matching the circle markings.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
        AppendListItem("Stitch along the seam line.", sBodyText)
        AppendListItem("Remove the basting stitches.", sBodyText)
        AppendListItem("Finish seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "SEAMS\SHOULDER\ClassicShoulderSeamsGathered.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Follows the same pattern as SewShoulderDartGathers, but gathers along the front side seam
    ''' and shows the side-dart gathers picture.
    ''' </summary>
    Friend Sub SewSideDartGathers(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Side Dart Gathers"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste two rows of ease stitches along the seamline between the circle markings on the front sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
        AppendListItem("Pin the front side seam to the back side seam matching the circle markings.", sBodyText)
        AppendListItem("Pull up on the basting stitches to gather the fabric and distribute the fullness evenly across the seamline. ", sBodyText)
        AppendListItem("Stitch along the seam line.", sBodyText)
        AppendListItem("Remove the basting stitches.", sBodyText)
        AppendListItem("Finish seam allowances as desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "DARTS\FRONT\SideDartGathers.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Writes the center-pleat step unless the style rules it out.
    ''' </summary>
    Friend Sub SewCenterPleats(ByRef sBodyText As String)
        ' Dress shirts, any front yoke, and a back yoke combined with a center-back box pleat get
        ' no step at all. The counter stays unchanged because the exit comes before the increment.
        If udtStyleText.UStyle = "Dress Shirt" Or
            udtStyle.FYoke Or (udtStyle.BYoke And udtStyle.CbBoxPleat) Then
            Exit Sub
        End If

        ' The title is set before the counter bump. The order does not matter, since neither is
        ' used until InsertStepTitle.
        sStepTitle = "Center Pleat"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Baste along marked pleat line as shown.", sBodyText)
        AppendListItem("Pull the pleat apart and press flat with the fold line directly on top of the basted pleat line.", sBodyText)
        AppendListItem("Baste across the top of the pleat to hold in place.", sBodyText)
        AppendListItem("Remove the basting stitches prior to hemming the garment.", sBodyText)
        CreateNumberedList(sBodyText)

        ' Pictures follow the list, chosen entirely inside CenterPleatsPics.
        Call CenterPleatsPics()
    End Sub

    ''' <summary>
    ''' Back action pleat step, called from SewUpperDarts when BDarts is 10. The ten instructions
    ''' form one list, followed by two pictures.
    ''' </summary>
    Friend Sub SewBackActionPleat(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Back Action Pleat"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Apply interfacing to the WRONG side of the pleat facing.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the pleat facing to the back matching the raw edges as shown and stitch the curved outside edge as shown.", sBodyText)
        AppendListItem("Trim the seam allowances, clip the curves, turn the facing to the inside and press.  Top stitch along the curved outside edge.", sBodyText)
        AppendListItem("With the RIGHT side of the upper side against the WRONG side of the pleat facing, pin the upper side to the pleat facing matching the raw edges and circle markings as shown.", sBodyText)
        AppendListItem("Stitch the upper side to the pleat facing along the curved edge being careful not to catch the back section.", sBodyText)
        AppendListItem("Finish the seam allowances as desired.", sBodyText)
        AppendListItem("Baste along the shoulder seams and sideseams to hold the pleats in place.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the lower side to the upper side matching the raw edges and marking symbols.", sBodyText)
        AppendListItem("Stitch the lower side to the upper side as shown.", sBodyText)
        AppendListItem("Finish the seam allowances as desired and press.", sBodyText)
        CreateNumberedList(sBodyText)

        ' The two pictures are placed one after the other, reusing sImageName for each path.
        sImageName = udtImagePath.GuideSheets & "DARTS\SHEATH\BACK\BackActionPleat1.png"
        PlaceImageWithCaptionAbove(sImageName, "")

        sImageName = udtImagePath.GuideSheets & "DARTS\SHEATH\BACK\BackActionPleat2.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

    ''' <summary>
    ''' Back vent step, called from SewUpperDarts when BDarts is 11. It writes one list and a single
    ''' picture from the same back folder as the action pleat.
    ''' </summary>
    Friend Sub SewBackVent(ByRef sBodyText As String)
        sStepTitle = "Sew Back Vent"
        giStepCounter += 1
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("Clean finish or apply binding to armholes and bottom edge of vent back overlay.", sBodyText)
        AppendListItem("With RIGHT sides together, stitch the upper center back to the lower center back as shown.", sBodyText)
        AppendListItem("Finish seam allowances as desired and press the seam.", sBodyText)
        AppendListItem("With RIGHT sides together, pin the side back to the center back sections  matching the marking symbols as shown and stitch.", sBodyText)
        AppendListItem("Finish seam allowances as desired and press the seams.", sBodyText)
        AppendListItem("With the WRONG side of the vent back overlay against the RIGHT side of the center back, pin the vent overlay to the center back section matching the shoulder and sideseams.", sBodyText)
        AppendListItem("Baste along the shoulder and sideseams to hold the vent back overlay in place.", sBodyText)
        AppendListItem("Attach hook and loop tape at the center bottom edge of the back overlay, if desired.", sBodyText)
        CreateNumberedList(sBodyText)

        sImageName = udtImagePath.GuideSheets & "DARTS\SHEATH\BACK\BackVent.png"
        PlaceImageWithCaptionAbove(sImageName, "")
    End Sub

End Module
