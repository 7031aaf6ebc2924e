' Keeps the sleeve section of the style editor consistent with the current style by enabling or
' disabling its option buttons, combo boxes and checkboxes, and by pushing stored choices back to
' fallback values when an option becomes unavailable. The state is shared through the global
' udtStyle (numeric codes), udtStyleText (their text twins), udtSetting and udtDefault, so every
' forced change writes the code, the text and the checked button together. SetSleeveStyles is the
' broad pass keyed on SleeveStyle and calls the EnableSleeve* helpers in a fixed order; the other
' Set* routines react to a change of seam, hem shape, detachable flag, cuff or raglan style. The
' common fallbacks are seam 1 "Tapered", hem shape 1 "Straight", length option 4 "Wrist" with
' udtDefault.SleeveWristLen, cuff 0 "No Cuff" and placket 0 "No Placket". While gbLoadStyle is
' set, most of these resets are skipped so that values read from a stored style survive, but
' several branches reset unconditionally.
Imports System.Math

Module modSleevesNavigation
    ''' <summary>
    ''' Rebuilds the whole sleeve panel for udtStyle.SleeveStyle. It first disables every
    ''' style-dependent control, re-gates the detachable and gusset checkboxes, runs
    ''' ChangeSleeveLength, then lets one Select Case branch re-enable what that style supports and
    ''' force any values it cannot use. It finishes by recomputing the hem circumference and
    ''' reloading the cuff list. The helpers called inside a branch read udtStyle.SleeveSeam and
    ''' SleeveDetachable, so values changed earlier in the same call affect what those helpers
    ''' enable.
    ''' </summary>
    Friend Sub SetSleeveStyles()
        ' Scratch flag shared by the controls of one branch; some branches flip it partway
        ' through, so the same variable can enable one group and disable the next.
        Dim bEnabled As Boolean = False
        ' Starts True and is cleared by the styles that should not get the normal cuff list; its
        ' final value is what LoadSleeveCuffsListBox receives at the end.
        Dim bDats As Boolean = True
        Try
            ' Cleared on every pass; no code in this module sets it back to True.
            gbShirtSleeve = False
            'set navigation buttons
            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False
            cmbSleeveCapHeight.Enabled = False
            cmbSleeveLength.Enabled = False
            cmbSleeveHemCir.Enabled = False
            cmbSleeveHemWidth.Enabled = False
            cmbSleeveGathers.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleevePleatWidth.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            cmbSleeveElbowDepth.Enabled = False
            cmdCapUp.Enabled = False
            cmdCapDown.Enabled = False
            cmdCapReset.Enabled = False

            '---------------SET DETACHABLE SLEEVE CONSTRAINTS---------------
            If Not gbLoadStyle Then
                ' Only styles 2, 20, 21 and 22 may be detachable. Any other style clears both the
                ' stored flag and the checkbox, so SleeveDetachable never stays True behind a
                ' disabled box. Branch 21 below can change the checkbox again depending on UStyle.
                Select Case udtStyle.SleeveStyle
                    Case 2, 20, 21, 22
                        chkDetachableSleeve.Enabled = True
                    Case Else
                        udtStyle.SleeveDetachable = False
                        chkDetachableSleeve.Checked = False

                        chkDetachableSleeve.Enabled = False
                End Select
                '-----------------------SET SLEEVE GUSSET----------------------------------
                Select Case udtStyle.SleeveStyle
                    ' Styles in this list allow a gusset. For any other style, for example 4, the
                    ' box is disabled and unchecked and SleeveGusset is set False together.
                    Case 2, 3, 5, 6, 8, 9, 10, 11, 14, 15, 16, 17, 18, 19, 20, 21, 24, 26, 30, 32, 33, 34, 35, 36, 39, 41, 44, 47, 100
                        chkSleeveGusset.Enabled = True
                    Case Else
                        chkSleeveGusset.Enabled = False
                        chkSleeveGusset.Checked = False
                        udtStyle.SleeveGusset = False
                End Select
            End If

            ' Runs before the per-style switch, so the wrist-length resets made later in branches
            ' 9, 10, 19, 30, 32, 33 and 34 happen after it.
            ChangeSleeveLength()

            Select Case udtStyle.SleeveStyle
                ' Styles 0, 1 and 43 disable the length, hem-shape and seam groups. Outside
                ' loading, this resets the stored values to Wrist, Straight and Tapered. For
                ' "Oversized Tunic" the length buttons come back, but the option has already been
                ' reset to Wrist by the False call unless a style is loading.
                Case 0, 1, 43
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    Select Case udtStyleText.UStyle
                        Case "Oversized Tunic"
                            EnableSleeveLengths(True)
                            cmbSleeveLength.Enabled = True
                    End Select

                ' Full control. The hem circumference box opens only when no cuff is chosen
                ' (SleeveCuff 0), and the hem width box only when SeamAll > 0. For example, with
                ' SeamAll 0 hem width keeps its baseline disabled state.
                Case 2
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    ' Runs after EnableSleeveHemShape. For UStyle "Shoulder Cut Out" it forces
                    ' seam 1, but the hem buttons were already gated on the old seam value.
                    EnableSleeveUnderarmSeam(True)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' The three groups are disabled, with their usual resets outside loading. The
                ' length box and the cap up/down/reset buttons are still enabled, while the cap
                ' height combo stays disabled.
                Case 47
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Only the three groups are disabled. Every combo keeps its baseline disabled
                ' state, and bDats is cleared.
                Case 38
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)

                ' Length buttons and cap editing only. Hem width is turned off even when SeamAll >
                ' 0, and hem shape and seam are locked to their fallbacks.
                Case 39
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True

                ' EnableSleeveUnderarmSeam has its own branch for style 44 that forces Tapered and
                ' disables seams 3–6, so only seams 1 and 2 stay selectable after this call.
                Case 44
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Same control set as style 39, except that hem width follows SeamAll here.
                Case 36
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Like style 2: all three groups open, with hem circumference gated on the cuff
                ' and hem width gated on SeamAll.
                Case 3
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Only the cap height combo opens. The cap buttons stay off, so cap height is
                ' edited through the combo alone.
                Case 4
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Styles 5 and 26 run identical steps. bEnabled is False for hem, gathers and
                ' flare, then flips to True so the cap buttons are enabled.
                Case 5
                    bDats = False
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    bEnabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                Case 26
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    bEnabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled

                Case 6
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    ' Disabling the placket also resets SleevePlacket to 0 "No Placket", whatever
                    ' the cuff is.
                    EnableSleevePlacket(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' Only cap height (combo and buttons) is editable; every other sleeve input is
                ' closed and bDats is cleared.
                Case 7
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                Case 48
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    ' Gathers is the only sleeve combo left open for this style.
                    cmbSleeveGathers.Enabled = True
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = bEnabled
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    ' The shoulder length is fixed at -0.5 in stored units and the box is locked.
                    ' The box shows the value times dUnits, unrounded; for example, dUnits 10
                    ' gives "-5".
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False
                ' Every sleeve input is closed, and cap height is forced to 0 in both the setting
                ' and the box, so no cap is applied for this style.
                Case 31
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    udtSetting.SleeveCapHeight = 0
                    cmbSleeveCapHeight.Text = "0"

                ' The hem circumference box opens here even when a cuff is chosen, unlike most
                ' branches. Gathers opens, and the shoulder length is pinned to -0.5 as in style
                ' 48.
                Case 8
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = True
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    udtSetting.ShoulderLength = -0.5
                    cmbShoulderLength.Text = (udtSetting.ShoulderLength * udtGlobal.dUnits).ToString
                    cmbShoulderLength.Enabled = False
                ' The underarm seam group is enabled, then seams 4 and 5 are closed. A style
                ' already on 4 or 5 falls back to 1 and its button is checked, even during
                ' loading.
                Case 10
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    If udtStyle.SleeveSeam = 4 Or udtStyle.SleeveSeam = 5 Then
                        udtStyle.SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End If
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    ' The length is forced to the default wrist length while its box is locked.
                    ' The text here is not passed through Round, so all digits of the product
                    ' show.
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Opens the pleat width combo. Cap height stays disabled from the baseline, though
                ' the cap buttons are enabled.
                Case 11

                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(True)
                    EnableSleeveUnderarmSeam(True)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Styles 12 and 28 run identical steps: only the length buttons and length box
                ' open, and the cuff list gets bDats False.
                Case 12
                    bDats = False
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                Case 28
                    bDats = False
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' The cuff is forced to 0 just before it is tested, so the hem circumference box
                ' always opens. Length buttons 3 and 4 are re-enabled after the group was
                ' disabled; outside loading, the option has already been moved to Wrist by then.
                Case 15
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                ' The stored length is forced to the default wrist length on every call, including
                ' while loading, and the length box is locked. The cap height combo opens but its
                ' buttons do not.
                Case 19


                    bDats = False
                    EnableSleeveHemShape(False)
                    EnableSleeveLengths(False)
                    EnableSleeveUnderarmSeam(False)
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' The hem-shape gate depends on the raglan text: "Two Piece" closes it, and any
                ' other raglan text opens it. The detachable checkbox is re-enabled here,
                ' overriding nothing, since the top block already allows style 21.
                Case 21
                    EnableSleeveLengths(True)
                    If Not udtStyleText.UStyle = "Warm Up" Then
                        Select Case udtStyleText.RaglanStyle
                            Case "Two Piece"
                                EnableSleeveHemShape(False)
                            Case Else
                                EnableSleeveHemShape(True)
                        End Select
                        EnableSleeveUnderarmSeam(True)
                        chkDetachableSleeve.Enabled = True
                        SleeveSeamBtns(4).Enabled = False
                        SleeveSeamBtns(5).Enabled = False

                    Else
                        EnableSleeveHemShape(False)
                        EnableSleeveUnderarmSeam(False)
                        chkDetachableSleeve.Enabled = False
                        chkDetachableSleeve.Checked = False
                        udtStyle.SleeveDetachable = False

                    End If
                    ' Seams 4 and 5 are never kept for style 21. In the non-"Warm Up" path the
                    ' seam group was just opened, so this fallback is what removes a seam of 4 or
                    ' 5. It also runs while loading.
                    If udtStyle.SleeveSeam = 4 Or udtStyle.SleeveSeam = 5 Then
                        udtStyle.SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                        SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End If
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                ' Styles 22 and 23 run identical steps. Cap height stays at its baseline disabled
                ' state, and the cap buttons are disabled too.
                Case 22
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                Case 23
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' Hem shape and seam are written directly instead of through the helpers. This
                ' forces Straight and Tapered even while a stored style loads.
                Case 24
                    bDats = False
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                ' Everything is closed; the cap height combo also keeps its baseline disabled
                ' state.
                Case 25, 37
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = False
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemCir.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = bEnabled
                    cmdCapUp.Enabled = False
                    cmdCapDown.Enabled = False
                    cmdCapReset.Enabled = False
                ' Opens the elbow circumference and depth boxes. Length buttons 3 and 4 come back
                ' after the group disable, which had already moved the option to Wrist outside
                ' loading.
                Case 9
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    ' A length that does not reach past the elbow is reset to wrist. For example,
                    ' a length of 20 with an elbow depth of 22 resets; equal values reset too.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        ' Math.Round uses banker's rounding by default. For example, 23.25 rounded
                        ' to 1 digit shows "23.2".
                        cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Forces no cuff, so the hem circumference box always opens; it also opens the
                ' pleat width combo alongside cap height.
                Case 29
                    bDats = False
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    cmbSleeveLength.Enabled = True
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = True
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' For style 30, EnableSleeveLengths skips its usual reset and only moves options 1
                ' or 2 to Wrist, so options 3 and 4 survive. Hem buttons 1 and 3 are then reopened
                ' by hand after the group disable.
                Case 30
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True
                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(3).Enabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    ' The hem circumference box ends up disabled either way: this line covers cuff
                    ' 0, and the baseline covers any other cuff.
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = False
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveFlare.Enabled = True
                    ' The gathers combo follows the hem-shape text, not the numeric code, so the
                    ' two must be kept in step.
                    If udtStyleText.SleeveHemShape = "Gathered" Then
                        cmbSleeveGathers.Enabled = True
                    Else
                        cmbSleeveGathers.Enabled = False
                    End If
                    cmbSleeveElbowCir.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    ' Same elbow check as style 9: a length at or below SleeveElbowDepth is
                    ' replaced by the wrist length and option 4.
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Styles 32 and 33 run identical steps. The cuff is forced to 0 and the length box
                ' is locked, but the elbow check can still rewrite the stored length and its
                ' locked text.
                Case 32
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    bEnabled = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                Case 33
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    bEnabled = True
                    cmbSleeveLength.Enabled = False
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Like style 9 but with the flare combo open, and without forcing the cuff.
                Case 34
                    bDats = False
                    EnableSleeveLengths(False)
                    EnableSleeveHemShape(False)
                    EnableSleeveUnderarmSeam(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = True
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = True
                    cmbSleeveElbowDepth.Enabled = True
                    cmbSleeveElbowCir.Enabled = True
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                    SleeveLengthBtns(3).Enabled = True
                    SleeveLengthBtns(4).Enabled = True
                    If udtSetting.SleeveLength <= udtSetting.SleeveElbowDepth Then
                        udtSetting.SleeveLength = udtDefault.SleeveWristLen
                        cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        udtStyle.SleeveLenOption = 4
                        udtStyleText.SleeveLenOption = "Wrist"
                        SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    End If
                ' Seam and hem shape are written directly, including while loading. The hem
                ' circumference box stays disabled from the baseline, and only the cap buttons
                ' open.
                Case 100
                    bDats = False
                    EnableSleeveLengths(False)
                    bEnabled = False
                    EnableSleeveHemShape(bEnabled)
                    EnableSleeveUnderarmSeam(bEnabled)
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(1).Checked = True
                    udtStyle.SleeveHemShape = 1
                    udtStyleText.SleeveHemShape = "Straight"
                    SleeveHemShapeBtns(1).Checked = True
                    cmbSleeveLength.Enabled = bEnabled
                    cmbSleeveHemWidth.Enabled = bEnabled
                    cmbSleeveCapHeight.Enabled = bEnabled
                    cmbSleeveGathers.Enabled = bEnabled
                    cmbSleeveFlare.Enabled = False
                    cmdCapUp.Enabled = True
                    cmdCapDown.Enabled = True
                    cmdCapReset.Enabled = True
                ' No branch body, so the baseline disabled state holds and bDats stays True.
                Case 40
                ' Seams 4–6 are closed here after the seam group is opened. A style on any of them
                ' falls back to 1. The cap height combo stays disabled while its buttons are
                ' enabled.
                Case 41
                    EnableSleeveLengths(True)
                    EnableSleeveHemShape(False)
                    bEnabled = True
                    cmbSleeveLength.Enabled = bEnabled
                    If udtStyle.SleeveCuff = 0 Then cmbSleeveHemCir.Enabled = bEnabled
                    If udtSetting.SeamAll > 0 Then cmbSleeveHemWidth.Enabled = True
                    cmbSleeveCapHeight.Enabled = False
                    cmbSleeveGathers.Enabled = False
                    cmbSleeveFlare.Enabled = False

                    EnableSleeveUnderarmSeam(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = False
                    If udtStyle.SleeveSeam = 4 Or udtStyle.SleeveSeam = 5 Or udtStyle.SleeveSeam = 6 Then
                        SleeveSeamBtns(1).Checked = True
                        udtStyle.SleeveSeam = 1
                        udtStyleText.SleeveSeam = "Tapered"
                    End If
                    cmdCapUp.Enabled = bEnabled
                    cmdCapDown.Enabled = bEnabled
                    cmdCapReset.Enabled = bEnabled
                ' These styles have no branch body: all sleeve inputs keep their baseline disabled
                ' state, and the cuff list is loaded with bDats True.
                Case 13
                Case 14
                Case 16
                Case 17
                Case 18
                Case 20
                Case 27
                Case 35
                Case 42
                Case 45
                Case 46
            End Select

            ' Runs after the switch, so it sees the cuff and length values that the branch may
            ' have forced.
            Call ChangeSleeveHemCircumference()

            ' The list is reloaded first and the current cuff text is then reselected. Styles that
            ' forced "No Cuff" above therefore select that entry.
            LoadSleeveCuffsListBox(bDats)
            lstSleeveCuffStyles.SelectedItem = (udtStyleText.SleeveCuff)
        Catch ex As Exception
            Dim strProcName As String
            ' The handler gets this method's name through reflection, so the error report names it
            ' even if it is renamed.
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Gates the hem-shape buttons. The bEnabled parameter is taken by value, so the overrides
    ''' below never affect the caller. Seams 4–6 and the "Side Placket" style force the group off
    ''' whatever was passed. Button 3 also needs a seam other than 3, and button 8 needs a seam
    ''' other than 2 or 3; for example, seam 2 with True enables every button except 8.
    ''' </summary>
    Friend Sub EnableSleeveHemShape(ByVal bEnabled As Boolean)
        Dim strProcName As String
        Try
            Select Case udtStyle.SleeveSeam
                Case 4, 5, 6
                    bEnabled = False
            End Select

            'sleeve hem shape closure
            Select Case udtStyleText.UStyle
                Case "Side Placket"
                    bEnabled = False
            End Select
            SleeveHemShapeBtns(1).Enabled = bEnabled
            SleeveHemShapeBtns(2).Enabled = bEnabled
            SleeveHemShapeBtns(4).Enabled = bEnabled
            SleeveHemShapeBtns(5).Enabled = bEnabled
            SleeveHemShapeBtns(6).Enabled = bEnabled
            SleeveHemShapeBtns(7).Enabled = bEnabled
            SleeveHemShapeBtns(3).Enabled = bEnabled And udtStyle.SleeveSeam <> 3
            SleeveHemShapeBtns(8).Enabled = bEnabled And udtStyle.SleeveSeam <> 2 And udtStyle.SleeveSeam <> 3

            ' The reset uses the overridden flag. If True is passed while the seam is 4, the hem
            ' shape still resets to Straight unless a style is loading.
            If bEnabled = False And Not gbLoadStyle Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If

            '***************Set detachable sleeve constraints for hem and seam*********
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                SleeveHemShapeBtns(1).Enabled = bEnabled
                SleeveHemShapeBtns(2).Enabled = bEnabled
                SleeveHemShapeBtns(4).Enabled = bEnabled
                bEnabled = False
                SleeveHemShapeBtns(3).Enabled = bEnabled
                SleeveHemShapeBtns(5).Enabled = bEnabled
                SleeveHemShapeBtns(6).Enabled = bEnabled
                SleeveHemShapeBtns(7).Enabled = bEnabled
                SleeveHemShapeBtns(8).Enabled = bEnabled
            End If

            ' Button 8 finally requires the seam text "Tapered", not the numeric code, so the text
            ' twin must be current before this is called.
            If udtStyleText.SleeveSeam <> "Tapered" Then SleeveHemShapeBtns(8).Enabled = False
        Catch ex As Exception
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets all four length buttons to the given state, then applies reset rules. Style 30 has its
    ''' own rule, and every other style falls back to Wrist when the buttons close.
    ''' </summary>
    Friend Sub EnableSleeveLengths(ByVal bEnabled As Boolean)
        Dim strProcName As String
        Try
            SleeveLengthBtns(1).Enabled = bEnabled
            SleeveLengthBtns(2).Enabled = bEnabled
            SleeveLengthBtns(3).Enabled = bEnabled
            SleeveLengthBtns(4).Enabled = bEnabled
            Select Case udtStyle.SleeveStyle

                Case 30

                    ' For style 30 only options 1 and 2 move to Wrist. This happens whether the
                    ' buttons are being opened or closed, and even while loading.
                    Select Case udtStyle.SleeveLenOption
                        Case 1, 2
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End Select


                Case Else
                    ' Other styles reset only when the buttons close and no style is loading. An
                    ' option already at 4 is left untouched, so a wrist length set by hand is
                    ' kept.
                    If Not bEnabled And Not gbLoadStyle Then
                        If udtStyle.SleeveLenOption <> 4 Then
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
            End Select

        Catch ex As Exception
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets the cuff width and length boxes to the given state and reloads the cuff list with the
    ''' same flag.
    ''' </summary>
    Friend Sub EnableSleeveCuffs(ByVal bEnabled As Boolean)
        Dim nIdx As Integer = 0
        Try
            cmbSleeveCuffWidth.Enabled = bEnabled
            cmbSleeveCuffLength.Enabled = bEnabled
            ' Closing the cuffs clears the stored cuff and closes the placket, except while
            ' loading; the placket reset in turn depends on SleevePlacket button 0 being "No
            ' Placket".
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveCuff = 0
                udtStyleText.SleeveCuff = "No Cuff"
            End If
            If Not bEnabled And Not gbLoadStyle Then
                Call EnableSleevePlacket(False)
            End If
            LoadSleeveCuffsListBox(bEnabled)
        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try block, so an exception here reaches the caller's handler. The placket resets
    ''' whenever it is closed or no cuff is chosen. For example, opening it with SleeveCuff 0 still
    ''' resets it to "No Placket" while leaving the three buttons enabled.
    ''' </summary>
    Friend Sub EnableSleevePlacket(ByVal bEnabled As Boolean)
        SleevePlacketBtns(0).Enabled = bEnabled
        SleevePlacketBtns(1).Enabled = bEnabled
        SleevePlacketBtns(2).Enabled = bEnabled
        If bEnabled = False Or udtStyle.SleeveCuff = 0 Then
            udtStyle.SleevePlacket = 0
            udtStyleText.SleevePlacket = "No Placket"
            SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
        End If
    End Sub
    ''' <summary>
    ''' Opens or closes the six seam buttons, then applies overrides in order: detachable, style 44,
    ''' style 17, "Shoulder Cut Out" with style 2, and "Side Placket". A later rule can close a
    ''' button an earlier one opened.
    ''' </summary>
    Friend Sub EnableSleeveUnderarmSeam(ByVal bEnabled As Boolean)
        Try
            SleeveSeamBtns(1).Enabled = bEnabled
            SleeveSeamBtns(2).Enabled = bEnabled
            SleeveSeamBtns(3).Enabled = bEnabled
            SleeveSeamBtns(4).Enabled = bEnabled
            SleeveSeamBtns(5).Enabled = bEnabled
            SleeveSeamBtns(6).Enabled = bEnabled
            ' Closing the group resets the seam to 1 "Tapered" unless a style is loading.
            If Not bEnabled And Not gbLoadStyle Then
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If
            '***************Set detachable sleeve constraints*****************
            If udtStyle.SleeveDetachable Then
                bEnabled = True
                SleeveSeamBtns(1).Enabled = bEnabled
                SleeveSeamBtns(2).Enabled = bEnabled
                Select Case udtStyleText.UStyle
                    Case "Dolman"
                        bEnabled = False
                        SleeveSeamBtns(2).Enabled = bEnabled
                End Select
                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
            End If
            ' Style 44 keeps only seams 1 and 2 open and forces seam 1 on every call, loading
            ' included.
            If udtStyle.SleeveStyle = 44 Then
                bEnabled = False
                SleeveSeamBtns(3).Enabled = bEnabled
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If
            ' Style 17 closes only button 6 but still forces seam 1 on every call. Seams 2–5 stay
            ' selectable until the next call resets the choice.
            If udtStyle.SleeveStyle = 17 Then
                SleeveSeamBtns(6).Enabled = False
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If
            ' "Shoulder Cut Out" on style 2 keeps seams 1–3 open and forces seam 1.
            If udtStyleText.UStyle = "Shoulder Cut Out" And udtStyle.SleeveStyle = 2 Then
                bEnabled = False
                SleeveSeamBtns(4).Enabled = bEnabled
                SleeveSeamBtns(5).Enabled = bEnabled
                SleeveSeamBtns(6).Enabled = bEnabled
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End If
            ' "Side Placket" leaves only seams 1 and 2 open and forces seam 1. It is applied last,
            ' so it wins over every earlier rule.
            Select Case udtStyleText.UStyle
                Case "Side Placket"
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(3).Enabled = False
                    SleeveSeamBtns(6).Enabled = False
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End Select
        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralErrorNoDialog(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts to the chosen underarm seam. It clears the global bicep drop and cap increment,
    ''' resets the elbow and flare boxes, and for styles 2, 3, 8, 10, 11, 17 and 21 opens or locks
    ''' hem, length and detachable controls by seam. bEnabled decides the final EnableSleeveCuffs
    ''' call, and only seam 6 clears it.
    ''' </summary>
    Friend Sub SetSleeveUnderarmStyles()
        Dim bEnabled As Boolean = True 'sets cuff
        Dim bDats As Boolean = True
        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            cmbSleeveElbowDepth.Enabled = False
            cmbSleeveFlare.Enabled = False
            cmbSleeveElbowCir.Enabled = False
            ' The detachable flag decides whether length buttons 1 and 2 start out open.
            Select Case udtStyle.SleeveDetachable

                Case True
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                Case Else
                    SleeveLengthBtns(1).Enabled = True
                    SleeveLengthBtns(2).Enabled = True
            End Select
            chkDetachableSleeve.Enabled = True
            SleeveLengthBtns(3).Enabled = True
            ' Hem button 8 is closed and a hem of 8 falls back to Straight first. Only the seam-1
            ' path below reopens it.
            SleeveHemShapeBtns(8).Enabled = False
            If udtStyle.SleeveHemShape = 8 Then
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
            End If
            ' Styles outside this list skip the per-seam rules and get only the resets above plus
            ' the final calls.
            Select Case udtStyle.SleeveStyle
                Case 2, 3, 8, 10, 11, 17, 21
                    Select Case udtStyle.SleeveSeam
                        Case 1
                            ' Style 21 with raglan code 2 keeps the hem shape closed. This reads
                            ' the numeric RaglanStyle, while SetSleeveStyles tests the raglan text
                            ' "Two Piece".
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            ' Reopens button 8 after EnableSleeveHemShape, which may have closed
                            ' it because of the seam text. This is skipped for detachable sleeves,
                            ' which never allow hem 8.
                            If Not udtStyle.SleeveDetachable Then
                                SleeveHemShapeBtns(8).Enabled = True
                            End If
                        ' Seam 2 keeps the hem circumference box closed, and hem button 8 stays
                        ' closed from the reset above.
                        Case 2
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = False

                        ' Seam 3 removes hem shape 3 and clears the detachable flag. A sleeve with
                        ' seam 3 cannot stay detachable.
                        Case 3
                            If udtStyle.SleeveStyle = 21 And udtStyle.RaglanStyle = 2 Then
                                EnableSleeveHemShape(False)
                            Else
                                EnableSleeveHemShape(True)
                            End If
                            SleeveHemShapeBtns(3).Enabled = False
                            If udtStyle.SleeveHemShape = 3 Then
                                udtStyle.SleeveHemShape = 1
                                udtStyleText.SleeveHemShape = "Straight"
                                SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            End If
                            cmbSleeveLength.Enabled = True
                            cmbSleeveHemCir.Enabled = True
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' Seam 4 forces Straight, no cuff and wrist length, and opens the elbow
                        ' boxes. Length buttons 1 and 2 close but 3 stays open. bEnabled stays
                        ' True, so the cuff boxes are still enabled afterwards.
                        Case 4
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            udtStyle.SleeveCuff = 0
                            udtStyleText.SleeveCuff = "No Cuff"
                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' Seam 5 matches seam 4 but also closes length button 3, leaving only
                        ' Wrist.
                        Case 5
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            udtStyle.SleeveCuff = 0
                            udtStyleText.SleeveCuff = "No Cuff"
                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                        ' Seam 6 clears bEnabled, so EnableSleeveCuffs closes the cuffs and,
                        ' outside loading, resets the cuff to 0. Flare and elbow boxes open, and
                        ' both the length and hem circumference boxes are locked.
                        Case 6
                            bEnabled = False
                            EnableSleeveHemShape(False)
                            udtStyle.SleeveHemShape = 1
                            udtStyleText.SleeveHemShape = "Straight"
                            SleeveHemShapeBtns(udtStyle.SleeveHemShape).Checked = True
                            cmbSleeveLength.Enabled = False
                            cmbSleeveHemCir.Enabled = False
                            cmbSleeveFlare.Enabled = True
                            cmbSleeveElbowDepth.Enabled = True
                            cmbSleeveElbowCir.Enabled = True
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                            SleeveLengthBtns(1).Enabled = False
                            SleeveLengthBtns(2).Enabled = False
                            SleeveLengthBtns(3).Enabled = False
                            chkDetachableSleeve.Enabled = False
                            chkDetachableSleeve.Checked = False
                            udtStyle.SleeveDetachable = False
                    End Select
            End Select
            ' The circumference is recomputed before the cuff state is applied, in the same order
            ' SetSleeveStyles uses.
            Call ChangeSleeveHemCircumference()
            EnableSleeveCuffs(bEnabled)

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reacts to the chosen hem shape. It resets the drop and cap globals, reopens hem
    ''' circumference and length buttons 3 and 4, and gates buttons 1 and 2 on the detachable flag.
    ''' It then applies per-shape rules and passes bDats to EnableSleeveCuffs, so shapes 8, 5, 6 and
    ''' 7 close the cuffs.
    ''' </summary>
    Friend Sub SetSleeveHemShape()
        Dim bDats As Boolean = True
        Try
            gdBicepArmDrop = 0
            gdCapIncrement = 0
            cmbSleeveHemCir.Enabled = True
            cmbSleeveGathers.Enabled = False
            SleeveGodetBtns(1).Enabled = False
            SleeveGodetBtns(2).Enabled = False
            SleeveGodetBtns(3).Enabled = False
            If udtStyle.SleeveDetachable = False Then
                SleeveLengthBtns(1).Enabled = True
                SleeveLengthBtns(2).Enabled = True
            Else
                SleeveLengthBtns(1).Enabled = False
                SleeveLengthBtns(2).Enabled = False
            End If
            SleeveLengthBtns(3).Enabled = True
            SleeveLengthBtns(4).Enabled = True
            Select Case udtStyle.SleeveHemShape
                ' Hem 8 allows only the Wrist length. The option and the stored length are forced
                ' to wrist, even while loading.
                Case 8
                    bDats = False
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False
                    SleeveLengthBtns(1).Enabled = False
                    SleeveLengthBtns(2).Enabled = False
                    SleeveLengthBtns(3).Enabled = False
                    udtStyle.SleeveLenOption = 4
                    udtStyleText.SleeveLenOption = "Wrist"
                    SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                    udtSetting.SleeveLength = udtDefault.SleeveWristLen
                    cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Shapes 5 and 6 clear cuff and placket here unconditionally. The
                ' EnableSleevePlacket(False) call above already reset the placket, and the later
                ' EnableSleeveCuffs(False) repeats the cuff reset only outside loading.
                Case 5, 6
                    bDats = False
                    EnableSleevePlacket(False)
                    cmbSleeveHemCir.Enabled = False
                    udtStyle.SleeveCuff = 0
                    udtStyleText.SleeveCuff = "No Cuff"
                    udtStyle.SleevePlacket = 0
                    udtStyleText.SleevePlacket = "No Placket"
                    SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
                ' Shape 3 closes the hem circumference box and keeps the cuffs; gathers open only
                ' for sleeve style 30.
                Case 3
                    cmbSleeveHemCir.Enabled = False
                    Select Case udtStyle.SleeveStyle
                        Case 30
                            cmbSleeveGathers.Enabled = True
                    End Select
                ' Shape 7 opens the three godet buttons, which start disabled in this method and
                ' in SetSleeveStyles; gathers again open only for style 30.
                Case 7
                    bDats = False
                    SleeveGodetBtns(1).Enabled = True
                    SleeveGodetBtns(2).Enabled = True
                    SleeveGodetBtns(3).Enabled = True
                    Select Case udtStyle.SleeveStyle
                        Case 30
                            cmbSleeveGathers.Enabled = True

                    End Select
            End Select
            Call EnableSleeveCuffs(bDats)

        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Has no Try block, so an exception reaches the caller's handler. For a detachable sleeve,
    ''' closing the hem and seam groups resets them to Straight and Tapered outside loading. The
    ''' detachable overrides inside those helpers then reopen the buttons they allow.
    ''' </summary>
    Friend Sub SetSleeveConvertible()
        Dim bDats As Boolean = True
        Select Case udtStyle.SleeveDetachable
            Case True
                EnableSleeveHemShape(False)
                EnableSleeveUnderarmSeam(False)
                SleeveLengthBtns(1).Enabled = False
                SleeveLengthBtns(2).Enabled = False
                ' While loading, a stored option of 1 or 2 is kept even though its buttons are now
                ' disabled.
                If Not gbLoadStyle Then
                    Select Case udtStyle.SleeveLenOption
                        Case 1, 2
                            udtStyle.SleeveLenOption = 4
                            udtStyleText.SleeveLenOption = "Wrist"
                            SleeveLengthBtns(udtStyle.SleeveLenOption).Checked = True
                            udtSetting.SleeveLength = udtDefault.SleeveWristLen
                            cmbSleeveLength.Text = Round(udtSetting.SleeveLength * udtGlobal.dUnits, _
                                                      udtGlobal.RoundUnits).ToString
                    End Select
                End If
            ' Reopens the hem and seam groups. Their own overrides, such as seam 4–6 closing the
            ' hem shape or "Side Placket", still apply.
            Case Else
                EnableSleeveHemShape(True)
                EnableSleeveUnderarmSeam(True)
                SleeveLengthBtns(1).Enabled = True
                SleeveLengthBtns(2).Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' Gates the cuff size, hem and placket inputs on udtStyle.SleeveCuff. Pleat width is closed
    ''' first and reopened only for cuff 18. A cuff code not listed falls to Case Else and is
    ''' treated like no cuff.
    ''' </summary>
    Friend Sub SetSleeveCuffStyles()
        Try
            cmbSleevePleatWidth.Enabled = False
            Select Case udtStyle.SleeveCuff
                ' These cuffs use both size boxes and allow a placket; the hem circumference and
                ' width boxes close.
                Case 1, 4, 12, 13, 19
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(True)
                ' Like the group above, but placket button 1 is closed. A stored "Tailored"
                ' placket, matched by its text, falls back to "No Placket".
                Case 14
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(True)
                    SleevePlacketBtns(1).Enabled = False
                    If udtStyleText.SleevePlacket = "Tailored" Then
                        udtStyle.SleevePlacket = 0
                        udtStyleText.SleevePlacket = "No Placket"
                        SleevePlacketBtns(udtStyle.SleevePlacket).Checked = True
                    End If
                ' Cuff 2 has both size boxes but no placket.
                Case 2
                    cmbSleeveCuffLength.Enabled = True
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)
                ' Width only, with the hem circumference box left open; it is the one cuff that
                ' reopens pleat width.
                Case 18
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    cmbSleevePleatWidth.Enabled = True
                    EnableSleevePlacket(False)
                ' Width only, with the hem circumference box open and no placket.
                Case 3, 5, 6, 7, 8, 9, 10, 11, 15, 16, 17
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = True
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)

                ' Width only, with the hem circumference box also closed.
                Case 24
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = True
                    cmbSleeveHemCir.Enabled = False
                    cmbSleeveHemWidth.Enabled = False
                    EnableSleevePlacket(False)

                ' No cuff: both size boxes close and hem circumference opens. Hem width opens only
                ' when SeamAll > 0, and otherwise keeps whatever state it had before this call.
                Case Else
                    cmbSleeveCuffLength.Enabled = False
                    cmbSleeveCuffWidth.Enabled = False
                    cmbSleeveHemCir.Enabled = True
                    EnableSleevePlacket(False)
                    If udtSetting.SeamAll > 0 Then
                        cmbSleeveHemWidth.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Re-gates hem shape and seam for the chosen raglan code. In both handled cases seams 4 and 5
    ''' close and 6 opens. A seam of 4, 5 or 6 still falls back to 1, so seam 6 ends up selectable
    ''' but is never kept as the current value here. Codes other than 1–3 only reopen the detachable
    ''' checkbox.
    ''' </summary>
    Friend Sub EnableRaglanSleeveStyles()
        Try
            chkDetachableSleeve.Enabled = True
            Select Case udtStyle.RaglanStyle
                Case 1, 3
                    EnableSleeveHemShape(True)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = True
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                ' Raglan 2 closes the hem group, which resets the hem shape to Straight outside
                ' loading. It then reopens buttons 1 and 7 by hand and always clears the
                ' detachable flag and checkbox.
                Case 2
                    EnableSleeveHemShape(False)
                    SleeveSeamBtns(4).Enabled = False
                    SleeveSeamBtns(5).Enabled = False
                    SleeveSeamBtns(6).Enabled = True
                    Select Case udtStyle.SleeveSeam
                        Case 4, 5, 6
                            udtStyle.SleeveSeam = 1
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select
                    SleeveHemShapeBtns(1).Enabled = True
                    SleeveHemShapeBtns(7).Enabled = True
                    chkDetachableSleeve.Enabled = False
                    udtStyle.SleeveDetachable = False
                    chkDetachableSleeve.Checked = False
            End Select
        Catch ex As Exception
            Dim strProcName As String
            strProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(strProcName, ex)
        End Try
    End Sub

End Module
