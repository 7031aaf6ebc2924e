''' <summary>
''' Keeps the neckline choices of a garment style consistent with each other and with the rest of
''' the style, working on the shared udtStyle codes, their udtStyleText labels, udtSetting
''' measurements and the form's controls. SetFrontNeckStyles and SetBackNeckStyles react to a
''' neckline choice: they pair or reset the opposite neckline, force or clear closures, darts,
''' collar and panel options, and then call the Enable...ByStyle routines to refresh which buttons
''' can be used. Each Set routine raises its own gb flag while it runs, and most of the refresh
''' calls made afterwards are skipped when the flag of the matching option group is up. gbLoadStyle
''' marks the loading of a saved style, during which user-facing resets and default dart counts are
''' skipped; SetNecklinesForLoadStyle applies only the data pairings of the front neckline.
''' EnableNecklineCombos is the shared last step that decides which depth, width and neck point
''' combos can be edited.
''' </summary>
Module modNecklineNavigation

    ''' <summary>
    ''' Runs after the front neckline code in udtStyle.FNeckline changes. Order matters: back
    ''' pairings are settled first, derived back necklines are cleared, and panel and front-neckline
    ''' values are forced. Closures that no longer match are then reset, and only after that are the
    ''' dependent option groups and combos refreshed, so they see the final codes.
    ''' </summary>
    Friend Sub SetFrontNeckStyles()
        'Set the Necklines on the Remaining Components based upon the selected front neckline.

        Try

            ' Stays True until the last step of the Try block, so any code run from here that
            ' tests gbSetFrontNeck sees a front neckline update under way.
            gbSetFrontNeck = True

            'Pair the Back Neckline with the Front Neckline, or Reset it if the Pair No Longer Applies
            If Not gbLoadStyle And udtStyle.FNeckline = 31 Then udtStyle.BNeckline = 17
            If Not gbLoadStyle And udtStyle.BNeckline = 17 And Not udtStyle.FNeckline = 31 Then ResetBackNecklineOption()
            If Not gbLoadStyle And udtStyle.FNeckline = 60 Then udtStyle.BNeckline = 43
            If Not gbLoadStyle And udtStyle.BNeckline = 43 And Not udtStyle.FNeckline = 60 Then ResetBackNecklineOption()
            If Not gbLoadStyle And udtStyle.FNeckline = 22 Then udtStyle.BNeckline = 16
            If Not gbLoadStyle And udtStyle.BNeckline = 16 And Not udtStyle.FNeckline = 22 Then ResetBackNecklineOption()

            ResetCollarOption()
            AllFormSettings.EnableShoulderPlacketByStyle()

            ' Back codes 4, 10, 11, 13 and 16 are exactly the ones the front neckline select below
            ' assigns, so they are cleared here and set again only if the front still calls for
            ' them. For example, with front 22 the pairing above sets back 16, this branch resets
            ' it, and Case 22 below sets 16 again.
            Select Case udtStyle.BNeckline

                Case 4, 10, 11, 13, 16

                    ResetBackNecklineOption()

                Case 12
                    'Do Nothing

                Case 14
                    'Do Nothing

                Case 15
                    'Do Nothing

            End Select

            ' This runs on every front neckline change, whatever the neckline. Panel style 1 is
            ' always cleared to 0 ("None"), and panel style 2 only when InsetPanel is 1. In both
            ' cases the three panel buttons are disabled and button 0, matching the new
            ' PanelStyle, is checked.
            Select Case udtStyle.PanelStyle
                Case 1

                    PanelStyleBtns(0).Enabled = False
                    PanelStyleBtns(1).Enabled = False
                    PanelStyleBtns(2).Enabled = False

                    udtStyle.PanelStyle = 0
                    udtStyleText.PanelStyle = "None"
                    PanelStyleBtns(udtStyle.PanelStyle).Checked = True
                Case 2
                    If udtStyle.InsetPanel = 1 Then

                        PanelStyleBtns(0).Enabled = False
                        PanelStyleBtns(1).Enabled = False
                        PanelStyleBtns(2).Enabled = False

                        udtStyle.PanelStyle = 0
                        udtStyleText.PanelStyle = "None"
                        PanelStyleBtns(udtStyle.PanelStyle).Checked = True
                    End If
            End Select

            ' Forces the values that go with particular front necklines: back neckline pairings,
            ' upper and lower closures, collar style, or the availability of a combo. Fronts not
            ' listed change nothing here.
            Select Case udtStyle.FNeckline

                Case 60

                    udtStyle.BNeckline = 43
                    udtStyleText.BNeckline = "Tunic"

                Case 31

                    udtStyle.BNeckline = 17
                    udtStyleText.BNeckline = "Crew"

                Case 29

                    udtStyle.UClosure = 10
                    udtStyle.LClosure = 10
                    udtStyleText.UClosure = "Vee Front"
                    udtStyleText.LClosure = "Vee Front"
                    cmbFHemDepth.Enabled = True

                Case 30, 43

                    udtStyle.UClosure = 11
                    udtStyle.LClosure = 11
                    udtStyleText.UClosure = "Diagonal"
                    udtStyleText.LClosure = "Diagonal"

                Case 17

                    udtStyle.BNeckline = 4

                Case 4

                    udtStyle.BNeckline = 4

                ' Fronts 15 and 7 disable back closure button 4 and reset a back closure of 4, so
                ' that closure cannot stay selected while its button is off.
                Case 15

                    udtStyle.BNeckline = 11
                    BClosureBtns(4).Enabled = False
                    If udtStyle.BClosure = 4 Then
                        ResetBackClosureOption()
                    End If

                Case 7

                    udtStyle.BNeckline = 10
                    BClosureBtns(4).Enabled = False
                    If udtStyle.BClosure = 4 Then
                        ResetBackClosureOption()
                    End If

                Case 11

                    If udtStyle.CollarStyle <> 28 Then
                        ' A collar style of 28 is kept; any other value, including 0, becomes 26.
                        udtStyle.CollarStyle = 26
                        udtStyleText.CollarStyle = "Notched"
                    End If

                Case 12

                    udtStyle.CollarStyle = 27
                    udtStyleText.CollarStyle = "Shawl"

                ' Only the collar combo is enabled; no style value is forced.
                Case 34, 35, 42

                    cmbCollar.Enabled = True

                Case 13

                    udtStyle.UClosure = 12
                    udtStyleText.UClosure = "Surplice"
                    udtStyle.LClosure = 12
                    udtStyleText.LClosure = "Surplice"

                Case 14

                    udtStyle.UClosure = 13
                    udtStyleText.UClosure = "Band"
                    udtStyle.LClosure = 13
                    udtStyleText.LClosure = "Band"

                Case 22

                    ' This is the only place in this routine that recomputes the back neck depth;
                    ' the other back assignments in this select do not trigger it.
                    udtStyle.BNeckline = 16
                    Call ChangeBackNeckDepth()

                Case 23

                    udtStyle.BNeckline = 13

            End Select

            'Resets the Closure Setting if a Specific Closure is Not Allowed by the Selected Neckline
            Select Case udtStyle.UClosure

                ' Upper closure codes 12, 11, 10 and 13 belong to fronts 13, 30 or 43, 29 and 14,
                ' as forced above, so a code left over from an earlier front is reset. For
                ' example, UClosure 11 with front 5 is reset here, while front 29 has already
                ' replaced it with 10 above. Only UClosure is tested.
                Case 12
                    If Not udtStyle.FNeckline = 13 Then
                        ResetFrontClosureOption()
                    End If

                Case 11
                    If Not udtStyle.FNeckline = 30 And Not udtStyle.FNeckline = 43 Then
                        ResetFrontClosureOption()
                    End If

                Case 10
                    If Not udtStyle.FNeckline = 29 Then
                        ResetFrontClosureOption()
                    End If

                Case 13
                    If Not udtStyle.FNeckline = 14 Then
                        ResetFrontClosureOption()
                    End If

            End Select

            ' Each refresh below runs only when the flag for its option group is down; when the
            ' flag is up, this routine leaves that group's state untouched.
            If Not gbSetFrontClosure Then
                EnableFrontClosuresByStyle()
            End If

            If Not gbSetBackClosure Then
                EnableBackClosuresByStyle()
            End If

            ' gbSetBackNeck is raised for the whole of SetBackNeckStyles, and while it is up the
            ' back neckline availability is not re-evaluated here.
            If Not gbSetBackNeck Then
                EnableBackNecklinesByStyle()
            End If

            If Not gbSetFrontDarts Then
                EnableFrontDartsByStyle()
            End If

            If Not gbSetBackDarts Then
                EnableBackDartsByStyle()
            End If

            If Not gbSetHemShape Then
                EnableHemShapeByStyle()
            End If

            If Not gbSetHemTreatment Then
                EnableHemlineTreatmentByStyle()
            End If

            ' The final refresh uses the codes settled above, and the collar list selection is
            ' synced to udtStyleText.CollarStyle, which the Case 11 and 12 branches may have
            ' changed.
            ChangeCollarWidth()
            ChangeFrontNeckDepth()
            AllFormSettings.EnableNeckShape()
            EnableNecklineCombos()
            lstCollarStyles.SelectedItem = udtStyleText.CollarStyle

            gbSetFrontNeck = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs after the back neckline code changes. The first select limits the back closures, and
    ''' the second records in bEnabled whether back darts may be offered. The front and back closure
    ''' and dart groups are then refreshed and the back dart counts are set from the back neckline
    ''' and the upper length. Finally, the back dart controls are enabled, or disabled and reset,
    ''' from bEnabled.
    ''' </summary>
    Friend Sub SetBackNeckStyles()

        ' Stays False for any back neckline not listed in the dart select below, so those
        ' necklines end with back darts disabled and reset; for example, back 4 leads to
        ' EnableBackDarts(False) and then ResetBackDartOption.
        Dim bEnabled As Boolean = False

        Try

            ' Raised until the last step of the Try block; SetFrontNeckStyles skips
            ' EnableBackNecklinesByStyle while it is up.
            gbSetBackNeck = True

            Select Case udtStyle.BNeckline

                Case 1, 4, 17
                    EnableBackClosuresByStyle()

                ' Back closure buttons 4 and 2 are turned off after the style-based enabling, so
                ' that enabling must come first. A current BClosure of 2 or 4 is reset, so it does
                ' not stay selected on a disabled button.
                Case 2, 3, 5, 6, 10, 18, 34, 36, 38, 39, 40, 43
                    'Changes the Neck Presets and the Closures Available
                    EnableBackClosuresByStyle()

                    'Turns Off the Slit Option
                    BClosureBtns(4).Enabled = False
                    'Turns Off the Zipper Option
                    BClosureBtns(2).Enabled = False

                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()

                    End Select

                Case 16
                    EnableBackDarts(False)

                ' Back 19 turns off back darts and closures, clears fronts 20 and 33, and disables
                ' front dart buttons 10 and 11, resetting FDarts if it held either, so none of
                ' these choices stays selected alongside back 19.
                Case 19
                    EnableBackDarts(False)
                    EnableBackClosures(False)
                    ResetBackDartOption()

                    If udtStyle.FNeckline = 20 Or udtStyle.FNeckline = 33 Then
                        ResetFrontNecklineOption()
                    End If

                    UFDartBtns(11).Enabled = False
                    UFDartBtns(10).Enabled = False

                    Select Case udtStyle.FDarts
                        Case 10, 11
                            ResetFrontDartOption()
                    End Select

                ' These backs disable back closures entirely and always reset the closure choice.
                Case 20, 21, 23, 24, 28, 30
                    EnableBackClosures(False)
                    ResetBackClosureOption()

                ' Same slit and zipper removal as the group above, but it follows
                ' EnableBackClosures(True) rather than the style-based enabling.
                Case 7, 14, 22, 25, 26, 27, 29, 31, 32, 33, 35, 37, 41, 42, 44, 45

                    EnableBackClosures(True)

                    'Turns Off the Slit Option
                    BClosureBtns(4).Enabled = False
                    'Turns Off the Zipper Option
                    BClosureBtns(2).Enabled = False

                    Select Case udtStyle.BClosure
                        Case 2, 4
                            ResetBackClosureOption()

                    End Select

            End Select

            'Lists the Backnecks that Do Not Allow Back Darts
            Select Case udtStyle.BNeckline

                ' bEnabled becomes True only when udtSetting.ShoulderLength is 0; back 1 and the
                ' 20, 21, 23 group follow the same rule as the larger list.
                Case 1

                    If udtSetting.ShoulderLength = 0 Then
                        bEnabled = True
                    End If

                Case 2, 3, 5, 6, 18, 22, 29, 35, 36, 38, 39, 40, 44, 45

                    If udtSetting.ShoulderLength = 0 Then
                        bEnabled = True
                    End If

                ' These backs never allow darts; BDarts is also set to 0 here directly, before
                ' ResetBackDartOption runs at the end.
                Case 13, 16, 19, 24, 25, 26, 27, 28, 30, 33, 34

                    bEnabled = False

                    'Resets to No Darts If Set to Darts
                    udtStyle.BDarts = 0
                    udtStyleText.BDarts = "No Darts"

                Case 20, 21, 23

                    If udtSetting.ShoulderLength = 0 Then
                        bEnabled = True
                    End If

            End Select

            'IF NOT CHANGING FROM FRONT STYLE, THEN CHANGE CLOSURES
            If Not gbSetFrontClosure And udtStyle.CollarStyle = 0 Then
                EnableFrontClosuresByStyle()
            End If

            If Not gbSetBackClosure Then
                EnableBackClosuresByStyle()
            End If

            If Not gbSetBackDarts Then
                EnableBackDartsByStyle()
            End If

            ' The collar option is reset on every back neckline change, before the back depth is
            ' recalculated and the combos are refreshed.
            ResetCollarOption()

            ChangeBackNeckDepth()
            EnableNecklineCombos()

            ' Backs 25, 26, 29 and 31 always get zero dart counts, and backs 41, 42 and 44 get
            ' zero when ULength is 1 to 3. Otherwise the counts come from udtDefault unless
            ' gbLoadStyle is set, in which case the loaded counts are kept. For example, back 42
            ' with ULength 5, when not loading, takes udtDefault.NumBTorsoDarts and
            ' NumBWaistDarts.
            Select Case udtStyle.BNeckline

                Case 41, 42, 44

                    Select Case udtStyle.ULength

                        Case 1 To 3
                            udtStyle.NumBTorsoDarts = 0
                            udtStyle.NumBWaistDarts = 0

                        Case Else

                            If Not gbLoadStyle Then
                                udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
                            End If

                            If Not gbLoadStyle Then
                                udtStyle.NumBWaistDarts = udtDefault.NumBWaistDarts
                            End If

                    End Select

                Case 25, 26, 29, 31
                    'Reset the Back Torso Darts to Zero
                    udtStyle.NumBTorsoDarts = 0

                    'Reset the Back Waist Darts to Zero
                    udtStyle.NumBWaistDarts = 0


                Case Else

                    If Not gbLoadStyle Then
                        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
                    End If

                    If Not gbLoadStyle Then
                        udtStyle.NumBWaistDarts = udtDefault.NumBWaistDarts
                    End If


            End Select

            ' The torso dart count doubles as the index of the button to check, so a count of 0
            ' checks the first button; the count must stay within the BTorsoDartBtns range.
            BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True

            'If the Tunic Neckline Is Selected, then Set the Back Closure to None
            Select Case udtStyle.FNeckline

                ' Front 60, which pairs with back 43, sets the back closure to 0 after the closure
                ' refresh calls above.
                Case 60

                    udtStyle.BClosure = 0
                    udtStyleText.BClosure = "No Closure"

            End Select

            ' Runs after the earlier dart refreshes, so this is the last dart state this routine
            ' applies; when darts are not allowed, the dart choice is also reset.
            EnableBackDarts(bEnabled)

            If bEnabled = False Then
                ResetBackDartOption()
            End If

            gbSetBackNeck = False

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Decides from the upper style name and the front darts whether the front neckline list can be
    ''' used, and resets the front neckline when it cannot. It also resets the neck point and width
    ''' values the style needs, then refreshes the depth and the combos.
    ''' </summary>
    Friend Sub EnableFrontNecklinesByStyle()

        Dim bEnabled As Boolean = True

        'Reset the Front Neckline Based Upon the Style Type

        Try

            'Sets the Front Neckline Width to the Default Value if Out of Range
            If udtSetting.NeckWidth > 2 Then
                ' Any width above 2 is replaced by the default; zero and negative values pass this
                ' test unchanged.
                udtSetting.NeckWidth = udtDefault.NeckWidth
            End If

            ' The shown value is the stored width times udtGlobal.dUnits, rounded to
            ' udtGlobal.RoundUnits decimals; for example, a width of 1.5 with dUnits 1 and
            ' RoundUnits 2 shows "1.5".
            cmbNeckWidth.Text = (Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            Select Case udtStyleText.UStyle

                ' Twist disables the list, resets the back neckline, and fixes the depth at 6 and
                ' the width at 1 in stored units before both are shown converted.
                Case "Twist"
                    bEnabled = False

                    ResetBackNecklineOption()

                    'Resets the Front Neckline Depth to 6" for the Twist Style
                    udtSetting.FNeckDepth = 6
                    cmbFNeckDepth.Text = (Math.Round(udtSetting.FNeckDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                    'Resets the Neckline Width to 1" for the Twist Style
                    udtSetting.NeckWidth = 1
                    cmbNeckWidth.Text = (Math.Round(udtSetting.NeckWidth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

                Case "Ballet", "Scarf Wrap", "Deco", "Yoga Top", "Mock Wrap", "Infinity",
                    "Bandeau", "Warm Up", "Wrap Dress", "Ballerina", "One Shoulder", "Criss Cross",
                    "Shoulder Cut Out", "Shoulder Drape"

                    bEnabled = False

            End Select

            ' Neck point handling is a separate select from availability: the listed styles call
            ' ResetNeckPoint(False), and every other style, Twist included, calls
            ' ResetNeckPoint(True).
            Select Case udtStyleText.UStyle

                Case "Strapped", "Ballet", "Sundress", "Halter", "Dolman", "Raglan", "Kimono", "Ballerina", "Yoga Top",
                     "Bandeau", "Shoulder Cut Out", "Shoulder Drape", "Warm Up", "Shrug"

                    ResetNeckPoint(False)

                Case Else

                    ResetNeckPoint(True)

            End Select

            'Turns Off the Front Neckline for These Front Dart Styles
            Select Case udtStyle.FDarts

                ' Front dart styles 6, 7 and 12 disable the list whatever the upper style.
                Case 6, 7, 12

                    bEnabled = False

            End Select


            ' A front yoke with seam 4 disables the list even when bEnabled is True. The neckline
            ' choice is then kept, because the reset below tests bEnabled alone.
            If udtStyle.FYoke And udtStyle.YokeSeam = 4 Then
                lstFNeckStyles.Enabled = False
            Else
                lstFNeckStyles.Enabled = bEnabled
            End If

            If bEnabled = False Then
                ResetFrontNecklineOption()
            End If

            ' Depth, combos, neck shape and shoulder placket are refreshed after the reset, so
            ' they reflect the final front neckline.
            ChangeFrontNeckDepth()
            EnableNecklineCombos()
            AllFormSettings.EnableNeckShape()
            AllFormSettings.EnableShoulderPlacketByStyle()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Enables or disables the back neckline list through EnableBackNecklines, based on the upper
    ''' style and the front neckline, then resets the back neckline for the fronts listed in the
    ''' second select. Styles not named in the first select get no EnableBackNecklines call, so the
    ''' list keeps its current state.
    ''' </summary>
    Friend Sub EnableBackNecklinesByStyle()

        Dim bEnabled As Boolean = False

        'Reset the Back Neckline Based Upon the Style Type

        Try

            Select Case udtStyleText.UStyle

                Case "Classic", "Sleeveless", "Tee Shirt", "Ribbing Inset", "Side Placket", "Criss Cross", "Puzzle", "Deco",
                    "Peplum", "Tank", "Dolman", "Kimono"

                    ' For these styles the front neckline decides: fronts 8, 22, 23, 34, 35 and 42
                    ' disable the back list, and any other front enables it unless a back yoke is
                    ' set. With a back yoke, the list is left as it is.
                    Select Case udtStyle.FNeckline

                        Case 8, 22, 23, 34, 35, 42
                            EnableBackNecklines(False)

                        Case Else

                            If Not udtStyle.BYoke Then
                                EnableBackNecklines(True)
                            End If

                    End Select

                Case "Bandeau", "Ballerina", "Sundress", "One Shoulder", "Halter", "Shoulder Cut Out", "Shoulder Drape", "Scarf Wrap"
                    EnableBackNecklines(False)

                ' The back neckline choice is off for these styles, but the back depth combo is
                ' enabled after EnableBackNecklines, whose combo refresh has just set it.
                Case "Infinity", "Yoga Top", "Raglan", "Warm Up"
                    EnableBackNecklines(False)

                    'Enables the Back Neck Depth Combo Box
                    cmbBNeckDepth.Enabled = True

                Case "Strapped"
                    EnableBackNecklines(True)
                    ' Strapped accepts only back 2 or 6; any other back is reset unless a style is
                    ' being loaded.
                    If Not gbLoadStyle Then
                        If udtStyle.BNeckline <> 2 And udtStyle.BNeckline <> 6 Then
                            ResetBackNecklineOption()
                        End If
                    End If

                Case "Ballet"
                    EnableBackNecklines(False)
                    AllFormSettings.EnableNeckShape()
                    ResetBackNecklineOption()

            End Select

            'Updates the Back Neckline If the Front Neckline Selected Doesn't Allow the Back Neckline
            Select Case udtStyle.FNeckline

                ' These fronts always clear the back neckline, whatever the style. Fronts 4 and 17
                ' also lock the back depth combo, after any combo refresh done inside
                ' EnableBackNecklines above.
                Case 4, 12, 14, 17, 19, 20, 33, 34, 35, 42

                    ResetBackNecklineOption()

                    Select Case udtStyle.FNeckline

                        Case 4, 17
                            'Disables the Back Neck Depth Option for These Front Necklines
                            cmbBNeckDepth.Enabled = False

                    End Select

            End Select

            AllFormSettings.EnableNeckShape()

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Applies bEnabled to the back neckline list, first forcing it False for the fronts that fix
    ''' or exclude a back neckline. bEnabled is passed by value, so this override does not reach the
    ''' caller.
    ''' </summary>
    Friend Sub EnableBackNecklines(bEnabled As Boolean)

        Try

            'Turns the Back Neckline Button Off if These Necklines Are Selected
            Select Case udtStyle.FNeckline

                ' These fronts disable the list even when the caller asked to enable it; for
                ' example, EnableBackNecklines(True) with front 31 leaves the list disabled.
                Case 4, 7, 11, 12, 14, 15, 17, 19, 20, 22, 23, 31, 33, 34, 35, 42, 60

                    bEnabled = False

            End Select

            'If the Back Necklines Are Disabled
            If Not bEnabled And Not gbLoadStyle Then

                ' When the list ends up disabled outside loading, the back neckline is reset, with
                ' three exceptions: Strapped, Ballet and Sundress, fronts 7, 15, 22, 23 and 36,
                ' and the 31/17 and 60/43 pairs. This keeps the backs that SetFrontNeckStyles
                ' assigns for fronts 7, 15, 22, 23, 31 and 60.
                Select Case udtStyleText.UStyle

                    Case "Strapped", "Ballet", "Sundress"
                        'Do Nothing

                    Case Else

                        Select Case udtStyle.FNeckline

                            Case 7, 15, 22, 23, 36

                            Case Else

                                If Not gbLoadStyle Then
                                    If udtStyle.FNeckline = 31 And udtStyle.BNeckline = 17 Then
                                        'Do Nothing
                                    ElseIf udtStyle.FNeckline = 60 And udtStyle.BNeckline = 43 Then
                                        'No Changes
                                    Else
                                        ResetBackNecklineOption()
                                    End If
                                End If

                        End Select

                End Select

            End If

            ' The combos are refreshed before the list state is applied, and the list is set only
            ' after any reset above.
            EnableNecklineCombos()
            lstBNeckStyles.Enabled = bEnabled

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Sets which depth, width and neck point combos can be edited in three passes: by front
    ''' neckline, then by back neckline, then by upper style, with each later pass overriding what
    ''' an earlier one set. It has no Try block, so when it is called from the routines above, their
    ''' Catch reports any exception.
    ''' </summary>
    Friend Sub EnableNecklineCombos()

        Select Case udtStyle.FNeckline

            Case 31
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False


            ' Front 22 has no width: the stored width and the shown text are both forced to 0, so
            ' no unit conversion is needed.
            Case 22

                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = False
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"

            Case 29

                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(True)

                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = True
                cmbNeckWidth.Enabled = True

            Case 14

                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False

            Case 13
                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbNeckWidth.Enabled = True

            ' Fronts 20 and 33 also fix the back depth at 1 in stored units; the text shown is 1
            ' times dUnits, rounded, for example "1" when dUnits is 1.
            Case 20, 33

                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                'Disables the Front Neck Depth, Front Neckline Width and Shoulder Placement
                cmbFNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                udtSetting.NeckWidth = 0
                cmbNeckWidth.Text = "0"

                udtSetting.BNeckDepth = 1
                cmbBNeckDepth.Text = (Math.Round(1 * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString

            ' Only the front depth is locked; width and neck point keep whatever state they had.
            Case 40, 46, 52

                cmbFNeckDepth.Enabled = False

            Case 4, 7, 15, 23

                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False

            ' Unlisted fronts enable all three front combos; the neck point is reset only outside
            ' loading, so a loaded value is kept.
            Case Else

                'Sets the Shoulder Placement Option to the First Index
                If Not gbLoadStyle Then
                    ResetNeckPoint(True)
                End If

                cmbFNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True

        End Select

        ' Every branch assigns cmbBNeckDepth.Enabled, so the back depth state set in the front
        ' pass above is always replaced here; only the style pass below can change it again.
        Select Case udtStyle.BNeckline

            Case 1, 2, 3, 5, 6, 7, 14, 17, 40, 42

                cmbBNeckDepth.Enabled = True

            Case 18, 22, 25, 27, 32, 36, 37, 38, 39, 41

                cmbBNeckDepth.Enabled = True

            Case Else

                cmbBNeckDepth.Enabled = False

        End Select

        ' Styles not named here keep the state left by the two passes above.
        Select Case udtStyleText.UStyle

            Case "Sundress"
                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False

            Case "Criss Cross", "Wrap Dress"
                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False

            Case "Ballerina", "One Shoulder", "Shoulder Cut Out", "Shoulder Drape"
                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = False

            Case "Strapped"
                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False

            'Disables Everything for These Styles
            Case "Warm Up", "Infinity", "Ballet", "Scarf Wrap", "Wrap", "Bib Top", "Shrug", "Hoodie", "Hooded Wrap", "Strapless",
                "Bandeau", "Twist", "Peasant"

                'Sets the Shoulder Placement Option to the First Index
                ResetNeckPoint(False)

                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False

        End Select


    End Sub

    ''' <summary>
    ''' Applies the same front-neckline pairings and forced values as the front select in
    ''' SetFrontNeckStyles, but only to the data. No buttons are disabled, no back closure is reset,
    ''' front 22 does not recompute the back depth and front 29 does not enable the hem depth combo;
    ''' the only control it touches is cmbCollar, for fronts 34, 35 and 42.
    ''' </summary>
    Friend Sub SetNecklinesForLoadStyle()

        Select Case udtStyle.FNeckline
            Case 31

                'Sets the Back Neckline Option to Crew
                udtStyle.BNeckline = 17
                udtStyleText.BNeckline = "Crew"

            Case 60

                'Sets the Back Neckline Option to Tunic
                udtStyle.BNeckline = 43
                udtStyleText.BNeckline = "Tunic"

            Case 29
                udtStyle.UClosure = 10
                udtStyle.LClosure = 10
                udtStyleText.UClosure = "Vee Front"
                udtStyleText.LClosure = "Vee Front"

            Case 30, 43

                udtStyle.UClosure = 11
                udtStyle.LClosure = 11
                udtStyleText.UClosure = "Diagonal"
                udtStyleText.LClosure = "Diagonal"

            ' Fronts 17, 4, 15, 7, 22 and 23 set only the back code; udtStyleText.BNeckline is not
            ' updated in these branches.
            Case 17
                udtStyle.BNeckline = 4

            Case 4
                udtStyle.BNeckline = 4


            Case 15
                udtStyle.BNeckline = 11


            Case 7
                udtStyle.BNeckline = 10

            Case 11
                'Set to the Unnotched Version as Standard
                If udtStyle.CollarStyle <> 28 Then
                    ' A collar of 28 is kept; any other collar, including 0, becomes 26.
                    udtStyle.CollarStyle = 26
                    udtStyleText.CollarStyle = "Notched"
                End If

            Case 12
                udtStyle.CollarStyle = 27
                udtStyleText.CollarStyle = "Shawl"

            Case 34, 35, 42
                cmbCollar.Enabled = True

            Case 13
                udtStyle.UClosure = 12
                udtStyleText.UClosure = "Surplice"
                udtStyle.LClosure = 12
                udtStyleText.LClosure = "Surplice"

            Case 14
                udtStyle.UClosure = 13
                udtStyleText.UClosure = "Band"
                udtStyle.LClosure = 13
                udtStyleText.LClosure = "Band"

            Case 22

                udtStyle.BNeckline = 16

            Case 23

                udtStyle.BNeckline = 13

        End Select
    End Sub
End Module
