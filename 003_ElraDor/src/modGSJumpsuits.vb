''' <summary>
''' Builds the jumpsuit sewing instructions for the center seams, the side seams with inseam, and a
''' standalone inseam step, adding text to the caller's sBodyText string. Each public routine
''' increments the shared giStepCounter, inserts an image divider and a step title, and then writes
''' one or more labelled numbered lists. Every list is opened with SetListCounter using the shared
''' column span, filled with AppendListItem calls, and ended with CreateNumberedList. The center
''' seam routine chooses its text from the front and back closure codes and the zipper type. The
''' side seam routine chooses by upper style, closure and sleeve type, then adds lining and sleeve
''' finishing steps. The module-level fields hold the current step title and the closure codes that
''' these routines reuse from one call to the next.
''' </summary>
Module modGSJumpsuits

#Region "Upper Body"

    ''' <summary>
    ''' Holds the title of the step being written; each routine sets it just before passing it to
    ''' InsertStepTitle.
    ''' </summary>
    Private sStepTitle As String = ""
    ''' <summary>
    ''' Column span passed to every SetListCounter call in this module, so all numbered lists here
    ''' use the same value of 3.
    ''' </summary>
    Private ReadOnly sColSpan As String = "3"

    ''' <summary>
    ''' Front and back closure codes, compared against "ZIP", "SNG" and "NC". SewJumpsuitCenterSeams
    ''' reloads them at the start of each full-size call, so values left over from an earlier call
    ''' are replaced before they are read.
    ''' </summary>
    Private sFClosure As String = ""
    Private sBClosure As String = ""
    Private sWaistFit As String = ""

    Private sGarment As String = ""

    ''' <summary>
    ''' Writes the center front and center back seam step. For small patterns it hands the whole
    ''' step to SewWTDJumpsuitCenterSeams and adds nothing here, including no step counter
    ''' increment. Otherwise it reads the closure codes and zipper type and picks one combined list
    ''' or separate front and back lists, then adds the center seam pictures.
    ''' </summary>
    Friend Sub SewJumpsuitCenterSeams(ByRef sBodyText As String)
        If gbSmallPatterns Then
            SewWTDJumpsuitCenterSeams(sBodyText)
        Else
            ' The closure codes are read before any text is written because every branch below
            ' depends on them.
            sWaistFit = GetGSWaistFit()
            sFClosure = GetGSFrontClosureAbbr()
            sBClosure = GetGSBackClosureAbbr()

            ' The step number is advanced once for the whole step, however many lists follow.
            giStepCounter += 1
            sStepTitle = "Center Seams"
            InsertImageDivider()
            InsertStepTitle(sStepTitle, sBodyText)

            If gbSmallPatterns Then
                DollsConstructionNotes("Jumpsuit Center Seams", sBodyText)
            End If

            ' When both closures are zippers, a single combined list covers the front and tells
            ' the reader to repeat it for the back. Only zipper types 0 and 1 produce list text.
            ' For example, with ZIP/ZIP and ZipperType 2, the title and pictures still appear, but
            ' no list is written.
            If sFClosure = "ZIP" And sBClosure = "ZIP" Then
                Select Case udtSetting.ZipperType
                    Case 0, 1
                        InsertStepLabel("Center Front  and Center Back Seams", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("Mark the location for the zipper on the center seams.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                        AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                        AppendListItem("With RIGHT sides together, stitch the center seam along the seamline from the crotch point to the zipper marking.", sBodyText)
                        AppendListItem("Baste the center seam line from the zipper marking to the neckline.", sBodyText)
                        AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                        AppendListItem("Press the center front seam open.", sBodyText)
                        AppendListItem("Repeat the above steps for the center back seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                End Select

                ' Each of the three closure branches ends with this same picture call, placed
                ' after its lists.
                JumpsuitUpperCenterSeamsPics()

            ElseIf sFClosure = "SNG" And sBClosure = "SNG" Then
                ' Both closures use the button placket, so one combined list is written and ends
                ' with a repeat instruction for the back.
                InsertStepLabel("Center Front  and Center Back Seams", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the crotch point to the button placket.", sBodyText)
                AppendListItem("Clip the seam allowance to the stitching at the button placket.", sBodyText)
                AppendListItem("Repeat the above steps for the center back seam.", sBodyText)
                CreateNumberedList(sBodyText)

                JumpsuitUpperCenterSeamsPics()

            Else
                ' For mixed or other closures, the front seam is written first and the back seam
                ' second, each chosen separately. For example, front "NC" with back "ZIP" and
                ' ZipperType 1 gives the three-item front list, then the six-item back zipper
                ' list.
                If sFClosure = "ZIP" Then
                    ' As with the combined zipper case, a front zipper with a type other than 0 or
                    ' 1 produces no front list here.
                    Select Case udtSetting.ZipperType
                        Case 0, 1
                            InsertStepLabel("Center Front  Seam", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center front seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the crotch point to the zipper marking.", sBodyText)
                            AppendListItem("Baste the center front seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                            AppendListItem("Press the center front seam open.", sBodyText)
                            CreateNumberedList(sBodyText)
                    End Select
                End If

                If sFClosure = "SNG" Then
                    InsertStepLabel("Center Front Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, stitch the center front seam along the seamline from the crotch point to the button placket.", sBodyText)
                    AppendListItem("Clip the seam allowance to the stitching at the button placket.", sBodyText)
                    CreateNumberedList(sBodyText)
                End If

                ' "NC" closures sew the seam all the way from the crotch point to the neckline
                ' with no marking or placket stop.
                If sFClosure = "NC" Then
                    InsertStepLabel("Center Front Seam", sBodyText)
                    SetListCounter(True, sColSpan, sBodyText)
                    AppendListItem("With RIGHT sides together, stitch along the center front seamline from the crotch point to the neckline.", sBodyText)
                    AppendListItem("Apply desired seam finish.", sBodyText)
                    AppendListItem("Press the center front seam.", sBodyText)
                    CreateNumberedList(sBodyText)
                End If

                ' The back checks are independent of the front checks, so both a front list and a
                ' back list can be written in this branch.
                If sBClosure = "ZIP" Then
                    Select Case udtSetting.ZipperType
                        Case 0, 1
                            InsertStepLabel("Center Back Seam", sBodyText)
                            SetListCounter(True, sColSpan, sBodyText)
                            AppendListItem("Mark the location for the zipper on the center back seam.  The zipper length must extend just past the fullest part of the lower body. Shorten the zipper, if necessary.", sBodyText)
                            AppendListItem("Apply desired seam finishes prior to inserting the zipper.", sBodyText)
                            AppendListItem("With RIGHT sides together, stitch the center back seam along the seamline from the crotch point to the zipper marking.", sBodyText)
                            AppendListItem("Baste the seam line from the zipper marking to the neckline.", sBodyText)
                            AppendListItem("Clip the seam allowance to the stitching at the zipper marking.", sBodyText)
                            AppendListItem("Press the center back seam open.", sBodyText)
                            CreateNumberedList(sBodyText)
                    End Select
                End If

                If sBClosure = "SNG" Then
                    ' If the back uses a placket but the front code is none of the three known
                    ' codes, no front list has been written above. This adds a plain full-length
                    ' front seam so the front still has instructions before the back placket list.
                    If sFClosure <> "ZIP" And sFClosure <> "SNG" And sFClosure <> "NC" Then
                        InsertStepLabel("Center Front Seam", sBodyText)
                        SetListCounter(True, sColSpan, sBodyText)
                        AppendListItem("With RIGHT sides together, stitch along the center front seamline from the crotch point to the neckline.", sBodyText)
                        AppendListItem("Apply desired seam finish.", sBodyText)
                        AppendListItem("Press the center front seam.", sBodyText)
                        CreateNumberedList(sBodyText)
                    End If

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

                ' The pictures are inserted once, after all front and back lists for the mixed
                ' case.
                JumpsuitUpperCenterSeamsPics()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the step that sews the side seams and inseam for the chosen upper style. It then
    ''' optionally adds lining side seams and side seam pictures, and finally calls the sleeve
    ''' finishing routines that match the sleeve style, cuff and placket settings.
    ''' </summary>
    Friend Sub SewJumpsuitSideseams(ByRef sBodyText As String)
        ' Fixed at True and used only as the value of the second Case below, so that case matches
        ' when gbShirtSleeve is True.
        Dim bShirtSleeve As Boolean = True

        giStepCounter += 1
        sStepTitle = "Sew Sideseams and Inseam"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        ' The branch is chosen by the style name text. Every branch writes a side seam list
        ' followed by the same three-item inseam list.
        Select Case udtStyleText.UStyle
            Case "Criss Cross"
                InsertStepLabel("Sew Sideseams", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                ' When FDarts is 1, ease stitching and gathering steps are added. The Criss Cross
                ' side seam list then has 5 items instead of 3.
                If udtStyle.FDarts = 1 Then
                    AppendListItem("Baste two rows of ease stitches between the ease stitch markings (small empty circles) on each sideseam.  The first row should be just inside the seam line and the second row should be about " & SetUnitTextPositions("1/8", "0.3") & " from the stitching line.", sBodyText)
                End If
                AppendListItem("With RIGHT sides together, lap the right front over the left front and pin the front and back together at the sideseams.", sBodyText)
                If udtStyle.FDarts = 1 Then
                    AppendListItem("Pull up the basting stitches to gather the front sideseam to match the back sideseams at the armhole and waist. Pin the sideseams together distributing the fullness evenly.", sBodyText)
                End If
                AppendListItem("Stitch the right and left sideseams from the pants hemline to the armhole.", sBodyText)
                AppendListItem("Trim the seam allowances and apply any desired seam finish.", sBodyText)
                CreateNumberedList(sBodyText)

                InsertStepLabel("Sew Inseam", sBodyText)
                SetListCounter(True, sColSpan, sBodyText)
                AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
                AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
                AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
                CreateNumberedList(sBodyText)

            ' For these styles the sleeve underarm seam and side seam are sewn as one continuous
            ' seam, from the pants hem to the sleeve hem.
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

            ' These styles use the same wording as the Dolman and Kimono branch.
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
                ' Closure 6 is a left side zipper. The note is written first for every zipper
                ' type, and the zipper type then decides how the LEFT side seam is handled.
                Select Case udtStyle.UClosure
                    Case 6
                        InsertNote("Make the LEFT sideseam as described and insert the zipper prior to sewing the RIGHT sideseam.", sBodyText)
                        Select Case udtSetting.ZipperType
                            ' Type 2 stitches only the RIGHT side seam and leaves the LEFT open
                            ' for the zipper.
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

                            ' Type 3 stitches the RIGHT side seam and bastes the whole LEFT side
                            ' seam closed.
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

                            ' Any other type stitches the LEFT side seam up to the zipper marking
                            ' and bastes it from there to the armhole.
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
                        ' Without shirt sleeves the seam stops at the armhole. With them, the seam
                        ' continues through the sleeve underarm to the sleeve hem.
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

                            Case bShirtSleeve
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

        ' Lining value 2 adds a lining side seam list after whichever style branch ran. The LEFT
        ' lining seam stops at the zipper marking and its raw edges are pressed under above it.
        If udtStyle.Lining = 2 Then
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

        ' The side seam pictures follow the garment lists and any lining list, and come before the
        ' sleeve finishing steps.
        UpperSideseamPics()

        ' Sleeve finishing is chosen by SleeveStyle. Hem shaping is written only when there is no
        ' cuff, the placket when there is a cuff or placket, and cuffs only when there is a cuff.
        ' For example, SleeveCuff 0 with SleevePlacket 1 gives hem shape and then placket, but no
        ' cuffs.
        Select Case udtStyle.SleeveStyle
            Case 21
                Select Case udtStyle.SleeveHemShape
                    ' For sleeve style 21, hem shapes 5, 6 and 8 use a hem facing instead of the
                    ' hem, placket and cuff sequence.
                    Case 5, 6, 8
                        SewSleeveHemFacing(sBodyText)
                    Case Else
                        If udtStyle.SleeveCuff = 0 Then
                            SewSleeveHemShape(sBodyText)
                        End If
                        If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
                            SewSleevePlacket(sBodyText)
                        End If
                        If udtStyle.SleeveCuff > 0 Then
                            SewSleeveCuffs(sBodyText)
                        End If
                End Select

            Case 20, 22, 23, 24
                If udtStyle.SleeveCuff = 0 Then
                    SewSleeveHemShape(sBodyText)
                End If
                If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
                    SewSleevePlacket(sBodyText)
                End If
                If udtStyle.SleeveCuff > 0 Then
                    SewSleeveCuffs(sBodyText)
                End If

            Case Else
                ' Other sleeve styles are finished only for shirt sleeves with a nonzero
                ' SleeveStyle. A style of 0 adds no sleeve steps.
                If gbShirtSleeve And udtStyle.SleeveStyle > 0 Then
                    If udtStyle.SleeveCuff = 0 Then
                        SewSleeveHemShape(sBodyText)
                    End If
                    If udtStyle.SleeveCuff > 0 Or udtStyle.SleevePlacket > 0 Then
                        SewSleevePlacket(sBodyText)
                    End If
                    If udtStyle.SleeveCuff > 0 Then
                        SewSleeveCuffs(sBodyText)
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Writes the inseam as its own numbered step, with a single unlabelled list. The wording
    ''' matches the inseam lists inside SewJumpsuitSideseams.
    ''' </summary>
    Friend Sub SewJumpsuitInseam(ByRef sBodyText As String)
        giStepCounter += 1
        sStepTitle = "Sew Inseam"
        InsertImageDivider()
        InsertStepTitle(sStepTitle, sBodyText)

        SetListCounter(True, sColSpan, sBodyText)
        AppendListItem("With RIGHT sides together, pin the front and back along the inseams matching the crotch seams.", sBodyText)
        AppendListItem("Stitch from the crotch point to the hemline and repeat for the other pant leg.", sBodyText)
        AppendListItem("Apply desired seam finish and press seam flat.", sBodyText)
        CreateNumberedList(sBodyText)

    End Sub

#End Region

End Module
