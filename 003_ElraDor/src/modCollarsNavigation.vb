''' <summary>
''' Drives the collar step of a style editor. It fills the collar-style list with only the options
''' that fit the current garment type, necklines, closures and panels. It then enables the collar,
''' closure and lining controls that the chosen collar style code allows. EnableCollarsTab is the
''' entry point: it loads the list first and then calls SetCollarStyles, which switches every collar
''' control off through EnableCollarSettings and turns back on only what the current style needs.
''' All state is shared through globals such as udtStyle, udtStyleText, udtSetting and the form
''' controls, and the gbSetCollars flag lets LoadCollarsListBox know that SetCollarStyles is
''' running. Errors in the larger routines are caught and passed to GeneralError with the failing
''' method's name.
''' </summary>
Module modCollarsNavigation
#Region "Enable/Disable Components"

    Friend Sub EnableCollarsTab()
        Dim bStylePass As Boolean = True

        'This sub opens the selection boxes when a new style is selected
        LoadCollarsListBox()

        ' The list is built from the current necklines and closures before the controls are
        ' adjusted, and gbSetCollars is still False at that point, so LoadCollarsListBox was free
        ' to run its neckline loaders.
        SetCollarStyles()

        ' A zero width means nothing has been set yet, so the default is copied in; any other
        ' value, including a negative one, is kept as it is.
        If udtSetting.CollarWidth = 0.0 Then udtSetting.CollarWidth = udtDefault.CollarWidth

        ' The stored width is multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
        ' decimals for display; for example a width of 1.25 with dUnits 2 and RoundUnits 1 shows
        ' as 2.5.
        cmbCollar.Text = (Math.Round(udtSetting.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString


    End Sub

    ''' <summary>
    ''' Sets every collar-related control for the current udtStyle.CollarStyle and neckline codes.
    ''' All collar settings are disabled first, then each branch re-enables only what its style
    ''' uses, and the back-neckline step near the end can still override a branch's closure values.
    ''' </summary>
    Friend Sub SetCollarStyles()
        ' Only the shawl branch (style 27) changes this, and there it decides whether the roll
        ' buttons are enabled.
        Dim bStylePass As Boolean = False

        Try


            ' Raised for the whole routine so that LoadCollarsListBox, if it runs meanwhile, skips
            ' rebuilding the list through its neckline loaders; it is set back to False at the end
            ' of the Try block.
            gbSetCollars = True

            ' Runs before the collar branches below, so the closure changes those branches make
            ' are applied on top of this and not overwritten by it.
            If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
            If gbSetBackClosure = False Then EnableBackClosuresByStyle()

            ' Everything is switched off and the band flag cleared before the branches below;
            ' without this, controls enabled for a previously selected collar style would stay
            ' live.
            EnableCollarSettings(False)

            ' These run while udtStyle.CollarBand is False, because EnableCollarSettings has just
            ' cleared it; only style 50 sets it again, and that happens afterwards.
            ChangeCollarWidth()

            ChangeCollarBand()

            ' Keeps front neckline and collar style consistent. Neckline 11 pairs only with collar
            ' styles 26 and 28, and neckline 12 only with style 27; any other pairing resets the
            ' front neckline option and recomputes the neck depth. Necklines 14, 34, 35 and 42
            ' just enable the width box, and 13 changes nothing.
            Select Case udtStyle.FNeckline
                Case 11
                    If (udtStyle.CollarStyle <> 26) And (udtStyle.CollarStyle <> 28) Then

                        ResetFrontNecklineOption()

                        ChangeFrontNeckDepth()
                    End If

                Case 12
                    If udtStyle.CollarStyle <> 27 Then

                        ResetFrontNecklineOption()

                        ChangeFrontNeckDepth()
                    End If

                Case 13

                Case 14, 34, 35, 42
                    cmbCollar.Enabled = True
            End Select

            ' Each branch re-enables the controls its collar style uses and corrects any closure
            ' or lining value the style does not allow; a style code with no branch leaves
            ' everything disabled from the reset above.
            Select Case udtStyle.CollarStyle
                Case 44
                    cmbCollar.Enabled = True
                    cmbNotchWidth.Enabled = True

                Case 4, 6, 8, 12, 15, 35, 45, 46, 47, 48
                    cmbCollar.Enabled = True

                Case 31
                    cmbCollar.Enabled = False

                Case 1
                    chkCollarBand.Enabled = True

                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True

                    ' Only style 1 enables the three collar-style option buttons.
                    CollarStyleBtns(1).Enabled = True
                    CollarStyleBtns(2).Enabled = True
                    CollarStyleBtns(3).Enabled = True

                Case 2

                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True

                    chkCollarBand.Enabled = True


                Case 50

                    ' Style 50 always has a band, so the flag and checkbox are set on again after
                    ' EnableCollarSettings cleared them, and both band size boxes are opened.
                    udtStyle.CollarBand = True
                    chkCollarBand.Checked = True

                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    cmbCollarSpread.Enabled = True
                    cmbCollarBandWidth.Enabled = True
                    cmbCollarBandHeight.Enabled = True

                Case 30

                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True

                ' Back closures are opened for these styles, but the shaped back closure (button
                ' 4) is blocked and reset if current; front closure button 5 is disabled, and a
                ' current front closure of 5 or 8 is reset.
                Case 13, 14, 34, 43
                    EnableBackClosures(True)

                    cmbCollar.Enabled = True

                    BClosureBtns(4).Enabled = False

                    Select Case udtStyle.BClosure
                        Case 4
                            ResetBackClosureOption()

                        Case Else

                    End Select

                    UClosureBtns(5).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 5, 8

                            ResetFrontClosureOption()

                    End Select

                ' Same front-closure rule as styles 13, 14, 34 and 43, but with back closures
                ' switched off instead of opened.
                Case 32
                    EnableBackClosures(False)

                    cmbCollar.Enabled = True

                    UClosureBtns(5).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 5, 8

                            ResetFrontClosureOption()

                    End Select

                ' Any current front closure other than 17 is reset for style 33; no collar box is
                ' enabled here.
                Case 33
                    EnableFrontClosures(False)

                    If udtStyle.UClosure <> 17 Then
                        ResetFrontClosureOption()
                    End If

                Case 36

                    cmbCollar.Enabled = True
                    cmbCollarSpread.Enabled = True

                    ' Style 36 forces the spread to -2.0 regardless of earlier input and displays
                    ' it scaled like the width; with dUnits 2 and RoundUnits 1 the box reads -4.
                    udtSetting.CollarSpread = -2.0

                    cmbCollarSpread.Text = (Math.Round(udtSetting.CollarSpread * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case 9
                    EnableFrontClosures(False)
                    EnableBackClosures(False)

                    cmbCollar.Enabled = True

                    UClosureBtns(0).Enabled = True
                    UClosureBtns(6).Enabled = True

                    ' Only front closures 0 and 6 are re-enabled; any other current value is
                    ' reset.
                    If (udtStyle.UClosure <> 0) And (udtStyle.UClosure <> 6) Then
                        ResetFrontClosureOption()
                    End If

                    ' Jackets with this collar are limited to lining 1, "Facings Only": buttons 1
                    ' and 2 are disabled, the code and text are stored, and button 1 is checked,
                    ' which relies on the lining code matching the button index.
                    If giGarmentType = gtJacket Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If

                ' Front closures 4 and 5 are blocked for these styles, and a current 4 or 5 is
                ' reset.
                Case 18, 21, 22, 29, 39, 49
                    cmbCollar.Enabled = True

                    UClosureBtns(4).Enabled = False
                    UClosureBtns(5).Enabled = False

                    Select Case udtStyle.UClosure
                        Case 4, 5

                            ResetFrontClosureOption()

                    End Select

                ' Style 5 offers the width box on the open-back necklines listed here and the band
                ' size boxes on every other back neckline.
                Case 5

                    Select Case udtStyle.BNeckline
                        Case 2, 3, 5, 6, 18, 22, 29, 35, 36, 38, 39, 40, 44, 45
                            cmbCollar.Enabled = True
                        Case Else

                            cmbCollarBandWidth.Enabled = True
                            cmbCollarBandHeight.Enabled = True
                    End Select

                ' Style 63 keeps only front closure 0; any other value is reset.
                Case 63

                    EnableFrontClosures(False)

                    If udtStyle.UClosure <> 0 Then ResetFrontClosureOption()

                    cmbCollar.Enabled = True

                Case 41

                    cmbCollar.Enabled = True
                    chkCollarBand.Enabled = True

                ' The reverse of style 9: closures 0 and 6 are blocked and reset if they are the
                ' current choice.
                Case 37
                    cmbCollar.Enabled = True

                    UClosureBtns(0).Enabled = False
                    UClosureBtns(6).Enabled = False

                    If (udtStyle.UClosure = 0) Or (udtStyle.UClosure = 6) Then

                        ResetFrontClosureOption()

                    End If

                ' Only front closures 2, 3, 4 and 17 are re-enabled; a current value outside that
                ' set is reset.
                Case 42
                    EnableFrontClosures(False)
                    EnableBackClosures(False)

                    UClosureBtns(3).Enabled = True
                    UClosureBtns(4).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(17).Enabled = True

                    Select Case udtStyle.UClosure
                        Case 2, 3, 4, 17

                        Case Else

                            ResetFrontClosureOption()
                    End Select

                    cmbCollar.Enabled = True

                ' Styles 11 and 38 allow only front closure 0 and also open the button box, the
                ' points box and the band checkbox; jackets get the same facings-only lining limit
                ' as style 9.
                Case 11, 38
                    EnableFrontClosures(False)

                    If udtStyle.UClosure <> 0 Then
                        ResetFrontClosureOption()
                    End If


                    cmbButton.Enabled = True
                    cmbCollar.Enabled = True
                    cmbCollarPoints.Enabled = True
                    chkCollarBand.Enabled = True

                    If giGarmentType = gtJacket Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If


                ' Band-only styles: the width box stays disabled, and only band height and width
                ' are opened; style 17 below opens height alone.
                Case 10, 16
                    EnableBackClosures(False)

                    cmbCollarBandHeight.Enabled = True
                    cmbCollarBandWidth.Enabled = True

                Case 17
                    EnableBackClosures(False)

                    cmbCollarBandHeight.Enabled = True

                ' Front closures 0, 2, 3, 6 and 17 are re-enabled, and the reset fires only when
                ' the current closure is 4 or 5.
                Case 19
                    EnableFrontClosures(False)
                    EnableBackClosures(False)

                    cmbCollar.Enabled = True

                    UClosureBtns(3).Enabled = True
                    UClosureBtns(2).Enabled = True
                    UClosureBtns(0).Enabled = True
                    UClosureBtns(6).Enabled = True
                    UClosureBtns(17).Enabled = True

                    Select Case udtStyle.UClosure
                        Case 4, 5

                            ResetFrontClosureOption()

                    End Select

                ' Style 20 re-enables closures 0 and 6 but resets only when the current closure is
                ' 2, 3, 4 or 17.
                Case 20
                    EnableFrontClosures(False)
                    EnableBackClosures(False)

                    UClosureBtns(0).Enabled = True
                    UClosureBtns(6).Enabled = True
                    Select Case udtStyle.UClosure
                        Case 2, 3, 4, 17
                            ResetFrontClosureOption()

                    End Select

                    cmbCollar.Enabled = True

                ' Styles 24 and 25 keep only front closures 0 and 6 and apply the jacket
                ' facings-only lining limit.
                Case 24, 25

                    EnableFrontClosures(False)
                    EnableBackClosures(False)

                    UClosureBtns(0).Enabled = True
                    UClosureBtns(6).Enabled = True

                    Select Case udtStyle.UClosure
                        Case 0, 6

                        Case Else
                            ResetFrontClosureOption()
                    End Select

                    cmbCollar.Enabled = True

                    If giGarmentType = gtJacket Then
                        LiningBtns(1).Enabled = False
                        LiningBtns(2).Enabled = False
                        udtStyle.Lining = 1
                        udtStyleText.Lining = "Facings Only"
                        LiningBtns(udtStyle.Lining).Checked = True
                    End If
                ' Style 3 resets the front closure unconditionally, whatever its current value.
                Case 3

                    EnableFrontClosures(False)

                    ResetFrontClosureOption()

                    cmbCollar.Enabled = True

                ' A shawl collar goes with shawl front neckline 12, so style 27 forces that
                ' neckline, selects "Shawl" in the front-neck list and recomputes the depth; this
                ' mirrors the neckline-12 check above, which resets the neckline for any other
                ' collar.
                Case 27
                    udtStyle.FNeckline = 12
                    udtStyleText.FNeckline = "Shawl"
                    lstFNeckStyles.SelectedItem = udtStyleText.FNeckline

                    ChangeFrontNeckDepth()

                    cmbCollar.Enabled = True

                    ' Roll buttons 1 to 4 are enabled for every upper style except "Formal Vest".
                    Select Case udtStyleText.UStyle
                        Case "Formal Vest"
                            bStylePass = False
                        Case Else
                            bStylePass = True
                    End Select

                    CollarRollBtns(1).Enabled = bStylePass
                    CollarRollBtns(2).Enabled = bStylePass
                    CollarRollBtns(3).Enabled = bStylePass
                    CollarRollBtns(4).Enabled = bStylePass

                    ' Shawl type 3 opens the shawl notch buttons, and types 2 and 3 open the notch
                    ' width and depth boxes and recompute the notch depth; any other shawl type
                    ' leaves them off.
                    If udtStyle.ShawlType = 3 Then
                        CollarShawlNotchBtns(1).Enabled = True
                        CollarShawlNotchBtns(2).Enabled = True
                        CollarShawlNotchBtns(3).Enabled = True
                    End If

                    If (udtStyle.ShawlType = 2) Or (udtStyle.ShawlType = 3) Then
                        cmbNotchWidth.Enabled = True
                        cmbNotchDepth.Enabled = True

                        ChangeNotchDepth()
                    End If
            End Select

            ' Pleat options are refreshed only for the top, jacket and sheath garment types.
            Select Case giGarmentType
                Case gtTop, gtJacket, gtSheath
                    'these are necks suitable for blouses, dresses, or tanks
                    EnablePleatsByStyle()
            End Select

            ' With a collar chosen, the back neckline decides what else is allowed. On the first
            ' list the front closure is forced to 0, "No Closure", and its button is checked,
            ' overriding any closure value a branch above kept. On the second list back necklines
            ' follow the style, and on every other back neckline they are switched off and the
            ' option is reset.
            If udtStyle.CollarStyle > 0 Then
                Select Case udtStyle.BNeckline
                    Case 2, 3, 5, 6, 18, 22, 29, 35, 36, 38, 39, 40, 44, 45
                        'these necklines leave no place to position a collar with a back closure

                        EnableBackNecklinesByStyle()

                        EnableFrontClosures(False)

                        udtStyle.UClosure = 0
                        udtStyleText.UClosure = "No Closure"

                        ' Checks the button by closure code, which relies on the button index
                        ' matching the code; here that is index 0.
                        UClosureBtns(udtStyle.UClosure).Checked = True

                    Case 7, 14, 20, 21, 23, 24, 25, 27, 42
                        EnableBackNecklinesByStyle()

                    Case Else

                        EnableBackNecklines(False)

                        ResetBackNecklineOption()

                End Select
            Else
                ' A collar style of 0 or less means no collar, so back necklines and front
                ' closures are restored from the style.
                EnableBackNecklinesByStyle()
                EnableFrontClosuresByStyle()
            End If

            'if the style includes a collar then the shaped back closure is eliminated to prevent bulky materials and positions
            If udtStyle.CollarStyle > 0 Then

                ' Runs after every branch, including the EnableBackClosures(True) call for styles
                ' 13, 14, 34 and 43, so button 4 ends disabled and a current value of 4 is reset.
                BClosureBtns(4).Enabled = False

                If udtStyle.BClosure = 4 Then ResetBackClosureOption()

            End If

            gbSetCollars = False
        Catch ex As Exception
            ' Errors are reported through GeneralError with this method's name and are not passed
            ' on to the caller.
            Dim StrProcName As String

            StrProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Switches every collar control on or off together. It always unchecks the band and clears
    ''' udtStyle.CollarBand, even when enabling, so a caller that needs a band, such as style 50 in
    ''' SetCollarStyles, must set it again afterwards.
    ''' </summary>
    Friend Sub EnableCollarSettings(ByVal bEnabled As Boolean)

        chkCollarBand.Enabled = bEnabled
        chkCollarBand.Checked = False
        udtStyle.CollarBand = False

        cmbCollarBandHeight.Enabled = bEnabled
        cmbCollarBandWidth.Enabled = bEnabled


        ' Only indices 1 to 4 of the roll buttons and 1 to 3 of the style and notch buttons are
        ' touched; index 0 is never changed here.
        CollarRollBtns(1).Enabled = bEnabled
        CollarRollBtns(2).Enabled = bEnabled
        CollarRollBtns(3).Enabled = bEnabled
        CollarRollBtns(4).Enabled = bEnabled

        cmbCollar.Enabled = bEnabled
        cmbCollarPoints.Enabled = bEnabled
        cmbCollarSpread.Enabled = bEnabled

        CollarStyleBtns(1).Enabled = bEnabled
        CollarStyleBtns(2).Enabled = bEnabled
        CollarStyleBtns(3).Enabled = bEnabled

        CollarShawlNotchBtns(1).Enabled = bEnabled
        CollarShawlNotchBtns(2).Enabled = bEnabled
        CollarShawlNotchBtns(3).Enabled = bEnabled

        cmbNotchWidth.Enabled = bEnabled
        cmbNotchDepth.Enabled = bEnabled

    End Sub

#End Region
#Region "Load Listboxes"

    ''' <summary>
    ''' Rebuilds lstCollarStyles for the current style. Named upper styles get a fixed list or none.
    ''' Otherwise the front neckline can disable the list, and the back neckline chooses between the
    ''' open-back loader and the by-neckline loader. Panel and back-closure rules can then disable
    ''' the list, and the current collar or shawl type is reselected by its text.
    ''' </summary>
    Friend Sub LoadCollarsListBox()
        'This sub loads most of the appropriate options for the style as selected and used when a new style is selected

        'this sub will add items to the styles list box that are only possible given the closure specifications

        Const ctMaxSteps As Integer = 3

        ' Starts True and is only ever lowered, so the list ends enabled only if no rule below
        ' rejects the style.
        Dim bStylePass As Boolean = True

        Try

            ' Cleared first so no option from a previous style remains; if no branch adds items,
            ' the list stays empty.
            lstCollarStyles.Items.Clear()


            Select Case udtStyleText.UStyle
                ' These upper styles get a fixed short list regardless of neckline and closure.
                Case "One Shoulder", "Shoulder Drape", "Ballerina", "Criss Cross", "Bandeau"

                    '***** 1. Choose your Collar *****

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                    lstCollarStyles.Items.Add("Binding", ctMaxSteps)
                    lstCollarStyles.Items.Add("Ruffle", ctMaxSteps)
                    lstCollarStyles.Items.Add("Flounce", ctMaxSteps)

                Case "Strapless"

                    '***** 1. Choose your Collar *****

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                    lstCollarStyles.Items.Add("Binding", ctMaxSteps)

                Case "Wrap Dress"

                    '***** 1. Choose your Collar *****

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                    lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                    lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                    lstCollarStyles.Items.Add("Nehru", ctMaxSteps)
                    lstCollarStyles.Items.Add("Italian", ctMaxSteps)

                ' These styles add no entries, and the list is disabled.
                Case "Ballet", "Sundress", "Twist", "Infinity", "Yoga Top", "Strapped", "Shoulder Cut Out", "Scarf Wrap", "Mock Wrap"

                    bStylePass = False

                Case Else
                    ' For all other upper styles the front neckline decides; both lists here are
                    ' front necklines that disable the collar list.
                    Select Case udtStyle.FNeckline

                        Case 5, 7, 8, 13, 14, 15, 17, 26, 27, 29, 34, 35

                            bStylePass = False

                        Case 40, 41, 44, 48, 49, 52, 53, 54, 55, 57, 58

                            bStylePass = False

                        Case Else
                            ' The first back-neckline set is the same open-back group used in
                            ' SetCollarStyles, and there only front neckline 1 keeps the list
                            ' enabled. The second set goes to the general loader, and any other
                            ' back neckline disables the list.
                            Select Case udtStyle.BNeckline
                                Case 2, 3, 5, 6, 18, 22, 29, 35, 36, 38, 39, 40, 44, 45
                                    If udtStyle.FNeckline <> 1 Then
                                        bStylePass = False
                                    Else
                                        ' Skipped while SetCollarStyles is running; the list is
                                        ' then left empty after the Clear above, and this branch
                                        ' does not disable it.
                                        If gbSetCollars = False Then

                                            LoadCollarsListBoxForOpenBackNecklines()

                                        End If
                                    End If

                                Case 1, 7, 14, 20, 21, 23, 24, 25, 26, 27, 30, 31, 32, 33, 37, 41, 42
                                    If gbSetCollars = False Then
                                        LoadCollarsListBoxByNeckline()
                                    End If
                                Case Else
                                    bStylePass = False
                            End Select
                    End Select


            End Select


            ' These checks run after the list is filled, so they disable it without removing
            ' items: a "Strapless" style with panel style 1 still shows "No Collar" and "Binding"
            ' but the list cannot be used.
            Select Case udtStyle.PanelStyle
                Case 1
                    bStylePass = False
                Case 2
                    ' Panel style 2 disables the list only when InsetPanel is 1.
                    If udtStyle.InsetPanel = 1 Then
                        bStylePass = False
                    End If
            End Select

            ' Back closure 4 disables the list, matching SetCollarStyles, which blocks that
            ' closure whenever a collar is chosen.
            If udtStyle.BClosure = 4 Then
                bStylePass = False
            End If

            lstCollarStyles.Enabled = bStylePass

            ' Neckline 12 lists shawl types, so the stored shawl type text is selected; other
            ' necklines select the collar style text. A selection matches only when the stored
            ' text equals one of the added strings exactly.
            Select Case udtStyle.FNeckline

                Case 12

                    lstCollarStyles.SelectedItem = udtStyleText.ShawlType

                Case Else

                    lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

            End Select

        Catch ex As Exception
            Dim StrProcName As String

            StrProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the list for open-back necklines when the front neckline is 1. It adds only collars
    ''' that need no back opening, plus "Back Tie" when the front closure is 0. It clears the list
    ''' itself, so a back neckline outside the set leaves it empty.
    ''' </summary>
    Friend Sub LoadCollarsListBoxForOpenBackNecklines()

        Const ctMaxSteps As Integer = 3

        Try


            lstCollarStyles.Items.Clear()

            Select Case udtStyle.BNeckline

                Case 2, 3, 5, 6, 18, 22, 29, 35, 36, 38, 39, 40, 44, 45
                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                    lstCollarStyles.Items.Add("Band", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                    lstCollarStyles.Items.Add("Nehru", ctMaxSteps)

                    If udtStyle.UClosure = 0 Then lstCollarStyles.Items.Add("Back Tie", ctMaxSteps)

            End Select


        Catch ex As Exception
            Dim StrProcName As String

            StrProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fills the list from the front neckline, with closure and back-neckline codes pruning
    ''' individual options; a front neckline with no branch leaves the list empty after the Clear.
    ''' </summary>
    Friend Sub LoadCollarsListBoxByNeckline()
        Const ctMaxSteps As Integer = 3

        Try


            lstCollarStyles.Items.Clear()

            Select Case udtStyle.FNeckline
                ' Neckline 1 with front closure 5 or 8 gets a fixed shirt-style list and skips all
                ' the later closure checks.
                Case 1

                    Select Case udtStyle.UClosure
                        Case 5, 8
                            lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                            lstCollarStyles.Items.Add("Binding", ctMaxSteps)
                            lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                            lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                            lstCollarStyles.Items.Add("Dress Shirt", ctMaxSteps)
                            lstCollarStyles.Items.Add("Band", ctMaxSteps)
                            lstCollarStyles.Items.Add("Cut On Band", ctMaxSteps)
                            lstCollarStyles.Items.Add("Wing Tip", ctMaxSteps)
                            lstCollarStyles.Items.Add("Stand/Fall", ctMaxSteps)
                            lstCollarStyles.Items.Add("Sport", ctMaxSteps)
                            lstCollarStyles.Items.Add("Ruffle", ctMaxSteps)
                            lstCollarStyles.Items.Add("Flounce", ctMaxSteps)

                        Case Else

                            lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                            lstCollarStyles.Items.Add("Binding", ctMaxSteps)

                            ' For closure 0, "Band" and "Cut On Band" appear only with a back
                            ' closure from 1 to 4. Closures 3 and 4 always add them, together with
                            ' "Dress Shirt".
                            Select Case udtStyle.UClosure
                                Case 0

                                    Select Case udtStyle.BClosure
                                        Case 1, 2, 3, 4

                                            lstCollarStyles.Items.Add("Band", ctMaxSteps)
                                            lstCollarStyles.Items.Add("Cut On Band", ctMaxSteps)

                                    End Select

                                Case 3, 4

                                    lstCollarStyles.Items.Add("Dress Shirt", ctMaxSteps)
                                    lstCollarStyles.Items.Add("Band", ctMaxSteps)
                                    lstCollarStyles.Items.Add("Cut On Band", ctMaxSteps)

                            End Select

                            lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                            lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                            lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                            lstCollarStyles.Items.Add("Nehru", ctMaxSteps)
                            lstCollarStyles.Items.Add("Wing Tip", ctMaxSteps)
                            lstCollarStyles.Items.Add("Stand/Fall", ctMaxSteps)
                            lstCollarStyles.Items.Add("Darted", ctMaxSteps)
                            lstCollarStyles.Items.Add("Pleated", ctMaxSteps)
                            lstCollarStyles.Items.Add("Gathered", ctMaxSteps)
                            lstCollarStyles.Items.Add("Knit Band", ctMaxSteps)

                            ' Turtleneck, Henley and Tab need either front closure 0 on a
                            ' non-jumpsuit, or front closure 6 with back closure 0. For example, a
                            ' jumpsuit with front 0 and back 0 fails both tests, while a jumpsuit
                            ' with front 6 and back 0 passes the second.
                            If (giGarmentType <> gtJumpsuit And (udtStyle.UClosure = 0)) Or ((udtStyle.UClosure = 6) And (udtStyle.BClosure = 0)) Then
                                lstCollarStyles.Items.Add("Turtleneck", ctMaxSteps)
                                lstCollarStyles.Items.Add("Henley", ctMaxSteps)
                                lstCollarStyles.Items.Add("Tab", ctMaxSteps)

                            End If
                            lstCollarStyles.Items.Add("Mock Turtleneck", ctMaxSteps)

                            lstCollarStyles.Items.Add("Sport", ctMaxSteps)

                            ' Tie collars need a front closure other than 0 or 6, and back closure
                            ' 0.
                            If (udtStyle.UClosure <> 0) And (udtStyle.UClosure <> 6) And (udtStyle.BClosure = 0) Then

                                lstCollarStyles.Items.Add("Bow Tie", ctMaxSteps)
                                lstCollarStyles.Items.Add("Wrapped Tie", ctMaxSteps)

                            End If

                            lstCollarStyles.Items.Add("Flat", ctMaxSteps)
                            lstCollarStyles.Items.Add("Peter Pan", ctMaxSteps)
                            lstCollarStyles.Items.Add("Square", ctMaxSteps)

                            ' Hoods are listed only when the back closure is 0.
                            If udtStyle.BClosure = 0 Then
                                lstCollarStyles.Items.Add("Fitted Hood", ctMaxSteps)
                                lstCollarStyles.Items.Add("Loose Hood", ctMaxSteps)
                                lstCollarStyles.Items.Add("Sport Hood", ctMaxSteps)
                            End If

                            lstCollarStyles.Items.Add("Ribbing", ctMaxSteps)

                            ' Ruffle and Flounce are left out for these back necklines. This set
                            ' differs from the one LoadCollarsListBox uses to reach this method:
                            ' back necklines 1 and 30 pass there and still get Ruffle and Flounce
                            ' here, while 7, 14 and the rest get neither.
                            Select Case udtStyle.BNeckline '******
                                Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 31, 32, 33, 37, 41, 42

                                Case Else
                                    lstCollarStyles.Items.Add("Ruffle", ctMaxSteps)
                                    lstCollarStyles.Items.Add("Flounce", ctMaxSteps)

                            End Select

                    End Select

                ' Necklines 28 and 60 share a shirt-style list without Binding, bands, hoods or
                ' turtlenecks.
                Case 28, 60

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                    lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                    lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                    lstCollarStyles.Items.Add("Nehru", ctMaxSteps)
                    lstCollarStyles.Items.Add("Wing Tip", ctMaxSteps)
                    lstCollarStyles.Items.Add("Knit Band", ctMaxSteps)
                    lstCollarStyles.Items.Add("Darted", ctMaxSteps)
                    lstCollarStyles.Items.Add("Pleated", ctMaxSteps)
                    lstCollarStyles.Items.Add("Gathered", ctMaxSteps)
                    lstCollarStyles.Items.Add("Stand/Fall", ctMaxSteps)
                    lstCollarStyles.Items.Add("Sport", ctMaxSteps)

                    If (udtStyle.UClosure <> 0) And (udtStyle.UClosure <> 6) And (udtStyle.BClosure = 0) Then

                        lstCollarStyles.Items.Add("Bow Tie", ctMaxSteps)
                        lstCollarStyles.Items.Add("Wrapped Tie", ctMaxSteps)

                    End If

                    Select Case udtStyle.BNeckline '******
                        Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 31, 32, 33, 37, 41, 42

                        Case Else
                            lstCollarStyles.Items.Add("Ruffle", ctMaxSteps)
                            lstCollarStyles.Items.Add("Flounce", ctMaxSteps)

                    End Select

                ' For necklines 3 and 16, Binding needs front closure 0, 2 or 6 and back closure 0
                ' or 1; only Flounce, not Ruffle, depends on the back neckline.
                Case 3, 16

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                    Select Case udtStyle.UClosure
                        Case 0, 2, 6


                            If (udtStyle.BClosure = 0) Or (udtStyle.BClosure = 1) Then
                                lstCollarStyles.Items.Add("Binding", ctMaxSteps)
                            End If

                    End Select

                    lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                    lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                    lstCollarStyles.Items.Add("Nehru", ctMaxSteps)
                    lstCollarStyles.Items.Add("Wing Tip", ctMaxSteps)
                    lstCollarStyles.Items.Add("Stand/Fall", ctMaxSteps)
                    lstCollarStyles.Items.Add("Draped", ctMaxSteps)
                    lstCollarStyles.Items.Add("Ribbing", ctMaxSteps)

                    Select Case udtStyle.BNeckline '******
                        Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 31, 32, 33, 37, 41, 42

                        Case Else
                            lstCollarStyles.Items.Add("Flounce", ctMaxSteps)
                    End Select

                    ' Henley, Crossover and Inset Cowl need front closure 0 or 6.
                    Select Case udtStyle.UClosure
                        Case 0, 6
                            lstCollarStyles.Items.Add("Henley", ctMaxSteps)
                            lstCollarStyles.Items.Add("Crossover", ctMaxSteps)
                            lstCollarStyles.Items.Add("Inset Cowl", ctMaxSteps)
                        Case Else

                    End Select
                    lstCollarStyles.Items.Add("Italian", ctMaxSteps)
                    lstCollarStyles.Items.Add("Vee Neck", ctMaxSteps)
                    lstCollarStyles.Items.Add("Vee Notched", ctMaxSteps)
                    lstCollarStyles.Items.Add("Vee Star", ctMaxSteps)
                    lstCollarStyles.Items.Add("Vee Wing", ctMaxSteps)
                    lstCollarStyles.Items.Add("Vee Clover", ctMaxSteps)
                    lstCollarStyles.Items.Add("Sailor", ctMaxSteps)
                    lstCollarStyles.Items.Add("Sailor Inset", ctMaxSteps)

                Case 2
                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                    Select Case udtStyle.UClosure

                        Case 0, 2, 6
                            ' Unlike necklines 3, 4 and 31, neckline 2 also accepts back closure 2
                            ' for Binding.
                            If (udtStyle.BClosure = 0) Or (udtStyle.BClosure = 1) Or (udtStyle.BClosure = 2) Then
                                lstCollarStyles.Items.Add("Binding", ctMaxSteps)
                            End If
                    End Select

                    lstCollarStyles.Items.Add("Cowl", ctMaxSteps)
                    lstCollarStyles.Items.Add("Scoop Neck", ctMaxSteps)
                    lstCollarStyles.Items.Add("Ribbing", ctMaxSteps)

                    Select Case udtStyle.BNeckline

                        Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 31, 32, 33, 37, 41, 42

                        Case Else
                            lstCollarStyles.Items.Add("Ruffle", ctMaxSteps)
                            lstCollarStyles.Items.Add("Flounce", ctMaxSteps)
                    End Select

                    ' Henley needs front closure 0, or closure 6 with back closure 0.
                    If (udtStyle.UClosure = 0) Or ((udtStyle.UClosure = 6) And (udtStyle.BClosure = 0)) Then
                        lstCollarStyles.Items.Add("Henley", ctMaxSteps)
                    End If


                Case 4

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                    Select Case udtStyle.UClosure

                        Case 0, 2, 6

                            If (udtStyle.BClosure = 0) Or (udtStyle.BClosure = 1) Then
                                lstCollarStyles.Items.Add("Binding", ctMaxSteps)
                            End If
                    End Select
                    lstCollarStyles.Items.Add("Boat Neck", ctMaxSteps)

                ' Neckline 6 offers only "No Collar" and "Square Neck", with no closure checks.
                Case 6

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                    lstCollarStyles.Items.Add("Square Neck", ctMaxSteps)

                ' Neckline 31 with closure 5 or 8 offers only No Collar and Binding; otherwise
                ' Binding uses the same closure test as neckline 3.
                Case 31

                    Select Case udtStyle.UClosure
                        Case 5, 8
                            lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                            lstCollarStyles.Items.Add("Binding", ctMaxSteps)

                        Case Else

                            lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                            Select Case udtStyle.UClosure

                                Case 0, 2, 6
                                    If (udtStyle.BClosure = 0) Or (udtStyle.BClosure = 1) Then
                                        lstCollarStyles.Items.Add("Binding", ctMaxSteps)
                                    End If
                            End Select

                            lstCollarStyles.Items.Add("Ribbing", ctMaxSteps)
                            lstCollarStyles.Items.Add("Cowl", ctMaxSteps)
                            lstCollarStyles.Items.Add("Mock Turtleneck", ctMaxSteps)

                            ' Same closure test as for neckline 1, but without the jumpsuit
                            ' exclusion.
                            If (udtStyle.UClosure = 0) Or ((udtStyle.UClosure = 6) And (udtStyle.BClosure = 0)) Then
                                lstCollarStyles.Items.Add("TurtleNeck", ctMaxSteps)
                                lstCollarStyles.Items.Add("Henley", ctMaxSteps)
                                lstCollarStyles.Items.Add("Tab", ctMaxSteps)
                            End If

                    End Select

                Case 30


                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                    lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                    lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                    lstCollarStyles.Items.Add("Nehru", ctMaxSteps)
                    lstCollarStyles.Items.Add("Wing Tip", ctMaxSteps)
                    lstCollarStyles.Items.Add("Stand/Fall", ctMaxSteps)
                    lstCollarStyles.Items.Add("Sport", ctMaxSteps)
                    lstCollarStyles.Items.Add("Darted", ctMaxSteps)
                    lstCollarStyles.Items.Add("Pleated", ctMaxSteps)
                    lstCollarStyles.Items.Add("Gathered", ctMaxSteps)
                    lstCollarStyles.Items.Add("Knit Band", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mock Turtleneck", ctMaxSteps)

                    lstCollarStyles.Items.Add("Flat", ctMaxSteps)
                    lstCollarStyles.Items.Add("Square", ctMaxSteps)
                    lstCollarStyles.Items.Add("Peter Pan", ctMaxSteps)


                    Select Case udtStyle.BNeckline '******
                        Case 7, 14, 20, 21, 23, 24, 25, 26, 27, 31, 32, 33, 37, 41, 42

                        Case Else
                            lstCollarStyles.Items.Add("Ruffle", ctMaxSteps)
                            lstCollarStyles.Items.Add("Flounce", ctMaxSteps)
                    End Select

                    ' As for neckline 1, hoods need back closure 0.
                    If udtStyle.BClosure = 0 Then
                        lstCollarStyles.Items.Add("Fitted Hood", ctMaxSteps)
                        lstCollarStyles.Items.Add("Sport Hood", ctMaxSteps)
                        lstCollarStyles.Items.Add("Loose Hood", ctMaxSteps)
                    End If

                ' Necklines 24 and 25 offer only "No Collar" and "Binding", with no closure
                ' checks.
                Case 24, 25

                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)
                    lstCollarStyles.Items.Add("Binding", ctMaxSteps)

                ' These necklines get a fixed shirt-style list, with hoods only when the back
                ' closure is 0.
                Case 9, 10, 18, 45, 46, 50, 51, 56, 59


                    lstCollarStyles.Items.Add("No Collar", ctMaxSteps)

                    lstCollarStyles.Items.Add("Convertible", ctMaxSteps)
                    lstCollarStyles.Items.Add("Shirt", ctMaxSteps)
                    lstCollarStyles.Items.Add("Dress Shirt", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mandarin", ctMaxSteps)
                    lstCollarStyles.Items.Add("Band", ctMaxSteps)
                    lstCollarStyles.Items.Add("Nehru", ctMaxSteps)
                    lstCollarStyles.Items.Add("Wing Tip", ctMaxSteps)
                    lstCollarStyles.Items.Add("Knit Band", ctMaxSteps)
                    lstCollarStyles.Items.Add("Stand/Fall", ctMaxSteps)
                    lstCollarStyles.Items.Add("Sport", ctMaxSteps)
                    lstCollarStyles.Items.Add("Mock Turtleneck", ctMaxSteps)
                    lstCollarStyles.Items.Add("Darted", ctMaxSteps)
                    lstCollarStyles.Items.Add("Pleated", ctMaxSteps)
                    lstCollarStyles.Items.Add("Gathered", ctMaxSteps)

                    If udtStyle.BClosure = 0 Then
                        lstCollarStyles.Items.Add("Fitted Hood", ctMaxSteps)
                        lstCollarStyles.Items.Add("Loose Hood", ctMaxSteps)
                        lstCollarStyles.Items.Add("Sport Hood", ctMaxSteps)
                    End If

                ' Neckline 11 offers only lapel collars and no "No Collar" entry; "Revere" is left
                ' out for the "Raglan" upper style.
                Case 11

                    lstCollarStyles.Items.Add("Notched", ctMaxSteps)

                    If udtStyleText.UStyle <> "Raglan" Then
                        lstCollarStyles.Items.Add("Revere", ctMaxSteps)
                    End If

                ' Neckline 12 lists shawl types, and LoadCollarsListBox then selects one from
                ' udtStyleText.ShawlType.
                Case 12

                    lstCollarStyles.Items.Add("Standard", ctMaxSteps)
                    lstCollarStyles.Items.Add("Wing", ctMaxSteps)
                    lstCollarStyles.Items.Add("Notched", ctMaxSteps)
                    lstCollarStyles.Items.Add("Scalloped", ctMaxSteps)
            End Select

        Catch ex As Exception
            Dim StrProcName As String

            StrProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(StrProcName, ex)
        End Try

    End Sub

#End Region

End Module
