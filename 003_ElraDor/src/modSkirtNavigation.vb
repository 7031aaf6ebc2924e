' Keeps the skirt option buttons and combo boxes consistent with the current style choice held in
' udtStyle and udtStyleText. Each routine enables or disables controls according to the style
' text, waist fit, waistline, yoke, gore count or hem sweep. When the current selection lands on a
' disabled button, the routine moves the udtStyle index, the udtStyleText label and the Checked
' button together to a fallback. ResetSkirtStyles and SetDressWaistSkirtStyles run a fixed
' sequence in which EnableSkirtStyleSettings first resets broadly, per-area routines narrow the
' choices, and EnableInitialSkirtStyleSettings re-enables style-specific controls, so call order
' matters. Checks of gbLoadStyle skip defaults and resets while a stored style is being loaded.
Option Explicit On
Option Strict Off

Imports DevExpress.XtraEditors

Module modSkirtNavigation

    ''' <summary>
    ''' This function is to set the current style settings
    ''' </summary>

    Friend Sub ResetSkirtStyles()
        ' Order matters here. EnableSkirtStyleSettings first disables broad groups and resets
        ' pockets and trains. The per-area routines then narrow waist, closure and hem choices.
        ' EnableInitialSkirtStyleSettings runs last so that its style-specific enables are not
        ' undone by the earlier blanket disables.
        Try

            EnableSkirtStyleSettings()
            EnableSkirtWaistFitByStyle()
            EnableSkirtWaistlinesByStyle()
            EnableSkirtClosuresByStyle()
            EnableHemSweepByStyle()
            ' Wrap shape is switched off here for every style, and EnableInitialSkirtStyleSettings
            ' turns it back on only when LStyle is "Wrap".
            AllFormSettings.EnableSkirtWrapShape(False)
            ' Hem shape and hem treatment are rebuilt from the style only while their gb flags are
            ' False, so a choice already marked as set is left alone.
            If gbSetHemShape = False Then Call EnableHemShapeByStyle()
            If gbSetHemTreatment = False Then Call EnableHemlineTreatmentByStyle()
            Call EnableCenterExtensionByStyle()
            Call EnableTrainsByStyle()
            EnableSkirtPleatsByStyle()
            Call EnableInitialSkirtStyleSettings()

        Catch ex As Exception
            ' The routine's own name is handed to GeneralError. The exception is not rethrown, so
            ' the remaining steps of the sequence are skipped but the caller carries on.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to a change of udtStyle.WaistFit. It first turns all waistline and lower-closure
    ''' buttons on, then removes the ones that do not suit the chosen fit, and moves a selection
    ''' that sits on a removed button to a fallback. Fits 1 and 2 lose waistlines 3 and 6 and
    ''' closures 0 and 15, while every other fit loses waistlines 2, 5 and 7.
    ''' </summary>
    Friend Sub SetSkirtWaistFitOptions()

        'enable waistlines
        Call EnableWaistlines(True)
        Call EnableSkirtLowerClosures(True)
        '
        ' Pull Styles that are not available back to the stretch otions
        '
        Select Case udtStyle.WaistFit
            ' Example: with WaistFit 2 and LWaist 6, the nested Select resets LWaist to 1 and
            ' checks WaistBtns(1) with the text "Casing". The same pattern moves a closure of 0 or
            ' 15 to 1, "Back Zipper".
            Case 1, 2
                '
                ' Disable the the casing option with Waist pieces
                '
                WaistBtns(3).Enabled = False
                WaistBtns(6).Enabled = False
                LClosureBtns(0).Enabled = False
                LClosureBtns(15).Enabled = False

                Select Case udtStyle.LWaist
                    Case 3, 6
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

                Select Case udtStyle.LClosure
                    Case 0, 15
                        udtStyle.LClosure = 1
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select

                ' For Puzzle and Shirred the closure button at index 6 (set as "Side Zipper" in
                ' EnableSkirtClosuresByStyle) is also removed, and a current closure of 6 falls
                ' back to 1.
                Select Case udtStyleText.LStyle
                    Case "Puzzle", "Shirred"
                        LClosureBtns(6).Enabled = False
                        If udtStyle.LClosure = 6 Then
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                        End If
                End Select

            Case Else
                ' Any other fit starts with every lower closure disabled. When gbLoadStyle is
                ' False, EnableSkirtLowerClosures also resets the closure and then re-settles it
                ' from the waistline.
                Call EnableSkirtLowerClosures(False)
                WaistBtns(2).Enabled = False
                WaistBtns(7).Enabled = False
                WaistBtns(5).Enabled = False

                Select Case udtStyle.LWaist
                    Case 2, 5, 7
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select

                ' Only two closure buttons come back after the blanket disable: 6 for Puzzle and
                ' Shirred, and 1 for Cabana.
                Select Case udtStyleText.LStyle
                    Case "Puzzle", "Shirred"
                        LClosureBtns(6).Enabled = True
                    Case "Cabana"
                        LClosureBtns(1).Enabled = True
                End Select

                '
                ' Pull the pegged style back to the elastic waist style
                '
                Select Case udtStyle.LWaist
                    ' With waistline 1 or 3 the closure buttons are disabled a second time, which
                    ' also undoes the re-enables of buttons 6 and 1 just above.
                    Case 1, 3
                        EnableSkirtLowerClosures(False)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Runs after the blanket disables of EnableSkirtStyleSettings and turns back on only the
    ''' controls the current LStyle text needs. Both callers therefore invoke it late in their
    ''' sequences. A style name not listed falls through the first Select with nothing changed.
    ''' </summary>
    Friend Sub EnableInitialSkirtStyleSettings()
        Select Case udtStyleText.LStyle
            Case "Gathered", "Pegged"

                '
                ' In the case of gathered skirts, set the fit style to the disksizing method
                '
                cmbSkirtGathers.Enabled = True
                cmbHipDepth.Enabled = False
                '
                ' Fit Option - Fit Option Disk Sizing
                '
                udtStyle.WaistFit = 1
            Case "Wrap"
                AllFormSettings.EnableSkirtWrapShape(True)
            Case "Gored"
                GoreBtns(1).Enabled = True
                GoreBtns(2).Enabled = True
                ' The dart position combos are touched only when giGarmentType equals gtSkirt, the
                ' same test under which EnableSkirtStyleSettings disables them.
                If giGarmentType = gtSkirt Then
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                End If
            ' Circle, Handkerchief and Eight Panel turn off the flare, hip ease, flare depth,
            ' gathers and hip depth combos, whatever state earlier routines left them in.
            Case "Circle", "Handkerchief", "Eight Panel"
                cmbHipDepth.Enabled = False
                cmbFlare.Enabled = False
                cmbHipEase.Enabled = False
                cmbFlareDepth.Enabled = False
                cmbSkirtGathers.Enabled = False
                cmbHipDepth.Enabled = False
            Case "Yoked"
                Call AllFormSettings.EnableSkirtYokeStyles(True)

            Case "Inset Hem"
                '
                ' Change the disksizing method to the inset drafting option
                '
                InsetBtns(1).Enabled = True
                InsetBtns(2).Enabled = True
            Case "Tiered"

                'enable the tiered drafting option
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
                cmbLYokeDepth.Enabled = True
                cmbHipDepth.Enabled = False
                cmbSkirtGathers.Enabled = True

            Case "Ruched"
                cmbSkirtGathers.Enabled = True
                If giGarmentType = gtSkirt Then
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                End If
            Case "Shirred"
                cmbHipDepth.Enabled = False
            Case "Flounced"
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
                SkirtFlounceBtns(1).Enabled = True
                SkirtFlounceBtns(2).Enabled = True
                SkirtFlounceBtns(3).Enabled = True
                SkirtFlounceBtns(4).Enabled = True
                SkirtFlounceBtns(5).Enabled = True

                cmbHipDepth.Enabled = False
            Case "Cabana"
                '
                'use the ruffle for the guide line
                '
                cmbRuffleWidth.Enabled = True
                ' Ruffle width has a lower limit of 5 in stored units, and the combo shows the
                ' stored value times udtGlobal.dUnits. For example, a stored 3 with dUnits 2
                ' becomes 5 and the combo reads "10".
                If udtSetting.RuffleWidth < 5 Then
                    udtSetting.RuffleWidth = 5
                    cmbRuffleWidth.Text = (udtSetting.RuffleWidth * udtGlobal.dUnits).ToString
                End If
                SkirtFlounceBtns(1).Enabled = True
                SkirtFlounceBtns(2).Enabled = True
                ' Cabana always selects flounce 1, "Circular", from the two flounce buttons it
                ' enables.
                udtStyle.SkirtFlounce = 1
                udtStyleText.SkirtFlounce = "Circular"
                SkirtFlounceBtns(udtStyle.SkirtFlounce).Checked = True
            Case "Chevron"
                TierBtns(1).Enabled = True
                TierBtns(2).Enabled = True
                TierBtns(3).Enabled = True
            Case "Stretch Yoke"
                If giGarmentType = gtSkirt Then
                    cmbWaistband.Enabled = False
                End If
                cmbHipDepth.Enabled = False
            ' Scarf Hem is the only style in this routine that enables the flare depth combo, and
            ' it disables flare at the same time.
            Case "Scarf Hem"
                cmbHipDepth.Enabled = False
                cmbFlareDepth.Enabled = True
                cmbFlare.Enabled = False
                If giGarmentType = gtSkirt Then
                    cmbSsMove.Enabled = False
                End If
        End Select

        ' Whatever the first Select did, the yoke-depth combo ends enabled for exactly these four
        ' styles and disabled for all others.
        Select Case udtStyleText.LStyle
            Case "Yoked", "Tiered", "Chevron", "Stretch Yoke"
                cmbLYokeDepth.Enabled = True
            Case Else
                cmbLYokeDepth.Enabled = False
        End Select
    End Sub
    ''' <summary>
    ''' Puts the skirt controls into a base state before the style-specific routines run. Yoke
    ''' styles, trains, inset, gore, tier and flounce buttons and many combos are disabled, and
    ''' pockets are cleared. For gtSkirt the waist drop combos and cmbSsMove are refreshed. Because
    ''' it disables so much, both callers run it first.
    ''' </summary>
    Friend Sub EnableSkirtStyleSettings()
        '
        'Disable Skirt Yoke Options
        '
        AllFormSettings.EnableSkirtYokeStyles(False)
        ' Flare is disabled for these styles only, and other styles keep the flare combo in its
        ' current state.
        Select Case udtStyleText.LStyle
            Case "Circle", "Inset Hem", "Handkerchief", "Tiered", _
             "Flounced", "Sarong", "Asymmetrical", "Eight Panel", "Chevron"
                cmbFlare.Enabled = False
        End Select

        '
        ' Any waist style shows the sides and centers
        '
        If giGarmentType = gtSkirt Then
            cmbCfDrop.Enabled = True
            cmbCbDrop.Enabled = True
            cmbSsDrop.Enabled = True
            ' When gbLoadStyle is False, the drops and SSMove come back to their udtDefault
            ' values. While a style is loading, the current values are kept.
            If gbLoadStyle = False Then
                Call ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)
            End If
            cmbSsMove.Enabled = True
            If gbLoadStyle = False Then udtSetting.SSMove = udtDefault.SSMove
            ' The combo shows SSMove scaled by udtGlobal.dUnits and rounded to
            ' udtGlobal.RoundUnits digits. For example, SSMove 0.5 with dUnits 2.54 and RoundUnits
            ' 1 displays "1.3".
            cmbSsMove.Text = (Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        End If
        '
        'Turn off Inseam Pockets
        '
        udtStyle.LPocket = 0
        udtStyleText.LPocket = "No Pocket"
        LPockets(udtStyle.LPocket).Checked = True

        '
        ' Normal skirt style - no train
        ' Turn off all train styles and all train lining options
        '
        TrainStyleBtns(0).Enabled = True
        TrainStyleBtns(1).Enabled = False
        TrainStyleBtns(2).Enabled = True
        TrainHemBtns(1).Enabled = False
        TrainHemBtns(2).Enabled = False
        TrainHemBtns(3).Enabled = False
        TrainWaistBtns(1).Enabled = False
        TrainWaistBtns(2).Enabled = False
        TrainWaistBtns(3).Enabled = False
        If udtStyle.TrainStyle = 1 Then
            udtStyle.TrainStyle = 0
            udtStyleText.TrainStyle = "No Train"
            TrainStyleBtns(0).Checked = True
        End If

        '
        ' Turn off inset hem drafting styles
        '
        InsetBtns(1).Enabled = False
        InsetBtns(2).Enabled = False
        '
        ' Disable Gore Options
        '
        GoreBtns(1).Enabled = False
        GoreBtns(2).Enabled = False

        '
        ' Disable Tiered Options
        '
        TierBtns(1).Enabled = False
        TierBtns(2).Enabled = False
        TierBtns(3).Enabled = False

        '
        ' Disable Flounce Options
        '
        SkirtFlounceBtns(1).Enabled = False
        SkirtFlounceBtns(2).Enabled = False
        SkirtFlounceBtns(3).Enabled = False
        SkirtFlounceBtns(4).Enabled = False
        SkirtFlounceBtns(5).Enabled = False

        ' These combos start disabled for every style, and EnableInitialSkirtStyleSettings and the
        ' option handlers re-enable the ones a style needs. Hip depth is the one left on by
        ' default.
        cmbLYokeDepth.Enabled = False
        cmbHipDepth.Enabled = True
        cmbPleatWidth.Enabled = False
        cmbSkirtGathers.Enabled = False
        cmbKickPleat.Enabled = False
        cmbZipperType.Enabled = False
        cmbFLDartLength.Enabled = False
        cmbBLDartLength.Enabled = False
        cmbHemWidth.Enabled = False
        cmbRuffleGathers.Enabled = False
        cmbFHemDepth.Enabled = False
        cmbGodetHeight.Enabled = False
        cmbGodetWidth.Enabled = False

        cmbTrainLength.Enabled = False

        ' For gtSkirt the waistband and low-waist combos come on and the button and dart position
        ' combos go off. Gored and Ruched turn the dart combos back on in
        ' EnableInitialSkirtStyleSettings.
        If giGarmentType = gtSkirt Then
            cmbWaistband.Enabled = True
            cmbLowWaist.Enabled = True
            cmbButton.Enabled = False
            cmbFDartPosition.Enabled = False
            cmbBDartPosition.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Chooses which lower closures the current style allows and fixes the selected closure to
    ''' match. It works in three passes: by style, then the Wrap special case, then by waist fit. A
    ''' later pass can override an earlier one, so their order matters.
    ''' </summary>
    Friend Sub EnableSkirtClosuresByStyle()

        Select Case udtStyleText.LStyle
            Case "Puzzle", "Shirred"
                Call EnableSkirtLowerClosures(False)
                ' The side zipper is forced only when gbLoadStyle is False, so a loaded Puzzle or
                ' Shirred style keeps its stored closure.
                If gbLoadStyle = False Then
                    udtStyle.LClosure = 6
                    udtStyleText.LClosure = "Side Zipper"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If
            Case "Wrap", "Slash Waist", "Stretch Yoke", "Sarong"
                EnableSkirtLowerClosures(False)
                ' Unlike the Puzzle case, these styles set No Closure even while a style is
                ' loading.
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                LClosureBtns(udtStyle.LClosure).Checked = True
            Case Else
                Select Case udtStyle.WaistFit
                    Case 3
                        EnableSkirtLowerClosures(False)
                    Case Else
                        EnableSkirtLowerClosures(True)
                End Select
        End Select

        '
        ' Change the wrap style to have a closure
        '
        If udtStyleText.LStyle = "Wrap" Then
            udtStyle.LClosure = 4
        Else
            If udtStyle.LClosure = 4 Then
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                LClosureBtns(udtStyle.LClosure).Checked = True
            End If
        End If

        ' Example: style Sarong with WaistFit 1 first gets closure 0 from the style pass. This
        ' pass then disables button 0 and moves the closure to 1, "Back Zipper".
        Select Case udtStyle.WaistFit
            Case 1, 2
                LClosureBtns(0).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0
                        udtStyle.LClosure = 1
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sets which waist drop combos and waistline buttons the current style allows, and moves
    ''' LWaist to a fallback when its button is disabled. The final line checks WaistBtns at the
    ''' resulting LWaist, so LWaist must index an existing button.
    ''' </summary>
    Friend Sub EnableSkirtWaistlinesByStyle()
        Select Case udtStyleText.LStyle
            Case "Slash Waist", "Cabana", "Shirred", "Scarf Hem", _
                "Puzzle", "Gathered", "Circle", "Handkerchief", "Asymmetrical", _
                "Eight Panel", "Sarong", "Stretch Yoke"

                cmbSsMove.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False

                ' Styles without waist drops also have their drop values zeroed through
                ' ResetWaistDropCombos.
                Call ResetWaistDropCombos(0, 0, 0)
            Case Else
                cmbSsMove.Enabled = True
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
        End Select
        '
        ' Enable only the ccorrect waistline styles
        '
        Select Case udtStyleText.LStyle
            ' Wrap and Slash Waist force waistline 2, "Waistband", with every waistline button
            ' disabled by EnableWaistlines(False). Sarong and Stretch Yoke disable the buttons but
            ' keep whatever LWaist they had.
            Case "Wrap", "Slash Waist"
                EnableWaistlines(False)
                udtStyle.LWaist = 2
                udtStyleText.LWaistline = "Waistband"
            Case "Sarong", "Stretch Yoke"
                EnableWaistlines(False)
            Case "Yoked", "Asymmetrical"
                EnableWaistlines(True)
                WaistBtns(5).Enabled = False
                If udtStyle.LWaist = 5 Then
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Casing"
                End If
            ' Gathered does not call EnableWaistlines, so the other waistline buttons keep
            ' whatever state they had before. A waistline of 5, 6, 7 or 15 falls back to 1.
            Case "Gathered"
                WaistBtns(6).Enabled = False
                WaistBtns(5).Enabled = False
                WaistBtns(7).Enabled = False
                Select udtStyle.LWaist
                    Case 5, 6, 7, 15
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                End Select
            Case "Pegged", "Eight Panel", "Side Panel"
                EnableWaistlines(True)
                WaistBtns(5).Enabled = False
                WaistBtns(7).Enabled = False
                If udtStyle.LWaist = 5 Or udtStyle.LWaist = 7 Then
                    udtStyle.LWaist = 1
                    udtStyleText.LWaistline = "Casing"
                End If
            Case "Shirred"
                'set to waist for using in dresses
                EnableWaistlines(False)
                udtStyle.LWaist = 2
                udtStyleText.LWaistline = "Waistband"
                WaistBtns(udtStyle.LWaist).Checked = True
            ' Circle and Handkerchief fall back to 2, "Waistband", rather than the "Casing"
            ' fallback the other cases use.
            Case "Circle", "Handkerchief"
                EnableWaistlines(True)
                WaistBtns(7).Enabled = False
                WaistBtns(5).Enabled = False

                If udtStyle.LWaist = 7 Or udtStyle.LWaist = 5 Then
                    udtStyle.LWaist = 2
                    udtStyleText.LWaistline = "Waistband"
                End If
            Case Else
                Call EnableWaistlines(True)
        End Select

        ' Checking happens once here for all cases, since most cases change LWaist without
        ' checking a button themselves.
        WaistBtns(udtStyle.LWaist).Checked = True
    End Sub

    ''' <summary>
    ''' Reacts to udtStyle.LYoke. Gathers and pleat width are disabled first. Yokes 1 and 3 allow
    ''' hem sweep and hem shape, while 2 and 5 to 7 turn them off, and 2 turns gathers back on. For
    ''' gtSkirt the closures and extension combos are also set, and yokes 5 to 7 force closure 1,
    ''' "Back Zipper".
    ''' </summary>
    Friend Sub SetSkirtYokeOptions()
        Select Case giGarmentType
            Case gtDress
                cmbSkirtGathers.Enabled = False
                cmbPleatWidth.Enabled = False
                Select Case udtStyle.LYoke
                    Case 1
                        AllFormSettings.EnableHemlineSweep(True)
                        AllFormSettings.EnableHemShape(True)
                    Case 3
                        AllFormSettings.EnableHemlineSweep(True)
                        AllFormSettings.EnableHemShape(True)
                        ' Yoke 3 removes hem shape 6, and a current shape of 6 falls back to 1,
                        ' "Straight".
                        HemShapeBtns(6).Enabled = False
                        If udtStyle.HemShape = 6 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                    Case 2
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        cmbSkirtGathers.Enabled = True
                    Case 5, 6, 7
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                End Select
            Case gtSkirt
                cmbSkirtGathers.Enabled = False
                cmbPleatWidth.Enabled = False
                Select Case udtStyle.LYoke
                    Case 1
                        AllFormSettings.EnableHemlineSweep(True)
                        AllFormSettings.EnableHemShape(True)
                        EnableSkirtLowerClosures(True)
                        cmbCfExtension.Enabled = True
                        cmbCbExtension.Enabled = True
                    Case 2
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        EnableSkirtLowerClosures(True)
                        cmbSkirtGathers.Enabled = True
                        cmbCfExtension.Enabled = True
                        cmbCbExtension.Enabled = True
                    Case 3
                        AllFormSettings.EnableHemlineSweep(True)
                        ' Only the gtSkirt branch for yoke 3 also enables hem treatment.
                        AllFormSettings.EnableHemTreatment(True)
                        AllFormSettings.EnableHemShape(True)
                        EnableSkirtLowerClosures(True)
                        HemShapeBtns(6).Enabled = False
                        If udtStyle.HemShape = 6 Then
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                        End If
                        cmbCfExtension.Enabled = True
                        cmbCbExtension.Enabled = True
                    Case 5, 6, 7
                        AllFormSettings.EnableHemlineSweep(False)
                        AllFormSettings.EnableHemShape(False)
                        EnableSkirtLowerClosures(False)
                        udtStyle.LClosure = 1
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                        cmbCfExtension.Enabled = False
                        cmbCbExtension.Enabled = False
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Reacts to udtStyle.NumGores. One gore allows train button 1, while two gores disable it and
    ''' move a train of 1 back to 0, "No Train". For gtSkirt, closure buttons 3 and 4 are enabled
    ''' for both counts. Other gore counts change nothing.
    ''' </summary>
    Friend Sub SetSkirtGores()
        Select Case giGarmentType
            Case gtDress
                Select Case udtStyle.NumGores
                    Case 1
                        TrainStyleBtns(1).Enabled = True
                    Case 2
                        TrainStyleBtns(1).Enabled = False
                        If udtStyle.TrainStyle = 1 Then
                            udtStyle.TrainStyle = 0
                            udtStyleText.TrainStyle = "No Train"
                            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                        End If
                End Select
            Case gtSkirt
                Select Case udtStyle.NumGores
                    Case 1
                        LClosureBtns(3).Enabled = True
                        LClosureBtns(4).Enabled = True
                        TrainStyleBtns(1).Enabled = True
                    Case 2
                        LClosureBtns(3).Enabled = True
                        LClosureBtns(4).Enabled = True
                        TrainStyleBtns(1).Enabled = False
                        If udtStyle.TrainStyle = 1 Then
                            udtStyle.TrainStyle = 0
                            udtStyleText.TrainStyle = "No Train"
                            TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                        End If
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Refreshes pleats and trains first, since the pleat routine reads HemlineSweep for
    ''' chkSfBoxPleat. Sweep 1 disables both flare combos. Sweep 2 turns hem shape off, removes
    ''' train 1 and enables flare and, depending on the style, flare depth.
    ''' </summary>
    Friend Sub SetSkirtHemSweepOptions()
        Try
            Call EnableSkirtPleatsByStyle()
            Call EnableTrainsByStyle()
            Select Case udtStyle.HemlineSweep
                Case 1
                    If gbSetHemShape = False Then Call EnableHemShapeByStyle()

                    ' With sweep 1, the wrap shape buttons come back only when the closure is 4,
                    ' the value EnableSkirtClosuresByStyle keeps for Wrap.
                    If udtStyle.LClosure = 4 Then AllFormSettings.EnableSkirtWrapShape(True)
                    cmbFlare.Enabled = False
                    cmbFlareDepth.Enabled = False
                Case 2
                    AllFormSettings.EnableHemShape(False)
                    WrapShapeBtns(6).Enabled = False
                    ' Sweep 2 always resets the wrap shape to 1, "Straight", and removes wrap
                    ' shape 6.
                    udtStyle.SkirtWrapShape = 1
                    udtStyleText.SkirtWrapShape = "Straight"
                    WrapShapeBtns(1).Checked = True
                    TrainStyleBtns(1).Enabled = False
                    If udtStyle.TrainStyle = 1 Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                    End If

                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            cmbFlareDepth.Enabled = True
                            '
                            ' Adjust the flare depth if it is too large
                            '
                            If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
                                udtSetting.FlareDepth = udtSetting.FinLength - 3
                                cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                            End If
                            cmbFDartPosition.Enabled = True
                            cmbBDartPosition.Enabled = True

                        Case "Yoked"
                            ' For Yoked, only yoke 3 permits a flare depth, matching
                            ' SetSkirtYokeOptions where yoke 3 keeps the hem sweep available.
                            If udtStyle.LYoke = 3 Then
                                cmbFlareDepth.Enabled = True
                            Else
                                cmbFlareDepth.Enabled = False
                            End If
                        Case "Stretch Yoke"
                            cmbFlareDepth.Enabled = False
                        Case Else
                            cmbFlareDepth.Enabled = True
                    End Select

                    cmbFlare.Enabled = True
            End Select

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Reacts to udtStyle.LWaist. It enables the drop combos, settles trains, then sets waist fit
    ''' and closures through AllFormSettings.EnableWaistFit and EnableSkirtLowerClosures. The second
    ''' EnableWaistFit argument is 1 for waistline 2 and for Pegged, and 3 for the other styles on
    ''' waistlines 1, 3 and 6.
    ''' </summary>
    Friend Sub SetSkirtWaistlineOptions()
        Try
            '
            ' Enable the waistline options
            '
            cmbCfDrop.Enabled = True
            cmbCbDrop.Enabled = True
            cmbSsDrop.Enabled = True

            ' Waistline 5 disables train button 1, and every other waistline lets
            ' EnableTrainsByStyle decide.
            Select Case udtStyle.LWaist
                '
                ' Stretch yoke option
                '
                Case 5
                    TrainStyleBtns(1).Enabled = False
                    ' If the train is cut on, set goes back to no train
                    If udtStyleText.TrainStyle = "Cut On" Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(udtStyle.TrainStyle).Checked = True
                    End If
                Case Else
                    EnableTrainsByStyle()
            End Select

            cmbWaistband.Enabled = True
            '
            ' Call the appropriate dialogue box
            '
            Select Case udtStyle.LWaist
                Case 2 'Waistband
                    AllFormSettings.EnableWaistFit(True, 1)
                    Call EnableSkirtLowerClosures(True)
                ' Waistlines 1, 3 and 6 clear and lock chkCfBoxPleat and chkCbBoxPleat along with
                ' their udtStyle flags, for every style including Pegged.
                Case 1, 3, 6
                    Select Case udtStyleText.LStyle
                        Case "Pegged"
                            AllFormSettings.EnableWaistFit(True, 1)
                            Call EnableSkirtLowerClosures(True)
                        Case Else
                            AllFormSettings.EnableWaistFit(True, 3)
                            Call EnableSkirtLowerClosures(False)
                    End Select
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                Case 5, 7 'Yoked
                    ' Waistlines 5 and 7 pass False to EnableWaistFit and keep closures enabled.
                    ' Waistline values outside these cases leave waist fit and closures unchanged.
                    AllFormSettings.EnableWaistFit(False, 1)
                    Call EnableSkirtLowerClosures(True)
            End Select
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Decides which pleat checkboxes may be used from HemShape, LClosure, the style and yoke text,
    ''' TrainStyle and HemlineSweep. Unless a style is loading, every pleat is first cleared and
    ''' disabled, so only the enables below survive. While loading, existing states are kept and
    ''' enables are only added. Nothing is enabled unless HemShape is 1.
    ''' </summary>
    Friend Sub EnableSkirtPleatsByStyle()
        Try
            If gbLoadStyle = False Then
                '
                'disable all pleat options
                '
                chkCfBoxPleat.Enabled = False
                chkFKickPleat.Enabled = False
                chkCbBoxPleat.Enabled = False
                chkBKickPleat.Enabled = False
                chkSfBoxPleat.Enabled = False
                chkCfBoxPleat.Checked = False
                chkFKickPleat.Checked = False
                chkCbBoxPleat.Checked = False
                chkBKickPleat.Checked = False
                chkSfBoxPleat.Checked = False
                udtStyle.CFBoxPleat = False
                udtStyle.CbBoxPleat = False
                udtStyle.FKickPleat = False
                udtStyle.BKickPleat = False
                udtStyle.SsBoxPleat = False
            End If

            '
            ' Check if the hemline has a closure
            '
            If udtStyle.HemShape = 1 Then
                ' The closure index picks the pleats. Closures 3, 4, 5 and 13 allow chkCbBoxPleat,
                ' and 2 adds chkFKickPleat. Closure 1 allows chkCfBoxPleat with chkBKickPleat, and
                ' 0 or 6 allow both box pleats. chkSfBoxPleat needs HemlineSweep 1 in every case,
                ' and Gathered never gets it.
                Select Case udtStyle.LClosure
                    Case 3, 4, 5, 13
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                ' For Yoked the yoke is tested by its text, so only yokes labelled
                                ' "Straight" or "Gored" get pleats.
                                Select Case udtStyleText.LYoke
                                    Case "Straight", "Gored"
                                        '
                                        ' When the skirt style is centered, then all pleats need to be centered
                                        '
                                        chkCbBoxPleat.Enabled = True
                                        If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                                End Select
                            ' Example: Classic with closure 3, TrainStyle 1 and sweep 1 enables
                            ' only chkSfBoxPleat.
                            Case "Classic", "Gored"
                                'Turn Off the back kick if trains are involved
                                If udtStyle.TrainStyle <> 1 Then chkCbBoxPleat.Enabled = True
                                If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            Case "Gathered"
                                chkCbBoxPleat.Enabled = True
                        End Select
                    Case 2
                        '
                        ' Disable if the front is no longer centered and the yoke style has a center style or is not fitted
                        '
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                Select Case udtStyleText.LYoke
                                    Case "Straight", "Gored"
                                        '
                                        ' When the skirt style is centered, then all pleats need to be centered
                                        '
                                        chkCbBoxPleat.Enabled = True
                                        chkFKickPleat.Enabled = True
                                        If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                                End Select
                            Case "Classic", "Gored"
                                chkCbBoxPleat.Enabled = True
                                chkFKickPleat.Enabled = True
                                If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            Case "Gathered"
                                chkCbBoxPleat.Enabled = True
                                chkFKickPleat.Enabled = True
                        End Select
                    Case 1
                        '
                        ' Disable if the front is no longer centered and the yoke style has a center style or is not fitted
                        '
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                Select Case udtStyleText.LYoke
                                    Case "Straight", "Gored"
                                        '
                                        '     When the skirt style is in the center, then all pleats can be centered
                                        '
                                        chkCfBoxPleat.Enabled = True
                                        chkBKickPleat.Enabled = True
                                        If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                                End Select

                            Case "Classic", "Gored"
                                chkCfBoxPleat.Enabled = True
                                chkBKickPleat.Enabled = True
                                If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            Case "Gathered"
                                chkCfBoxPleat.Enabled = True
                                chkBKickPleat.Enabled = True
                            Case "Asymmetrical"
                                chkBKickPleat.Enabled = True
                        End Select
                    Case 0, 6
                        Select Case udtStyleText.LStyle
                            Case "Classic", "Gored"
                                chkCfBoxPleat.Enabled = True
                                chkCbBoxPleat.Enabled = True
                                If udtStyle.HemlineSweep = 1 Then chkSfBoxPleat.Enabled = True
                            Case "Gathered"
                                chkCfBoxPleat.Enabled = True
                                chkCbBoxPleat.Enabled = True
                        End Select
                End Select
            End If
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the same base-then-specific order as ResetSkirtStyles, but with dress pleats and
    ''' without the waist fit, waistline, closure and wrap-shape steps. Trains here are set after
    ''' EnableInitialSkirtStyleSettings.
    ''' </summary>
    Friend Sub SetDressWaistSkirtStyles()
        Try

            EnableSkirtStyleSettings()
            EnableHemSweepByStyle()
            If gbSetHemShape = False Then Call EnableHemShapeByStyle()
            If gbSetHemTreatment = False Then Call EnableHemlineTreatmentByStyle()
            Call EnableCenterExtensionByStyle()
            Call EnableDressSkirtPleatsByStyle()
            Call EnableInitialSkirtStyleSettings()
            Call EnableTrainsByStyle()

            ' When ULength is 3 and LStyle is one of the listed indexes, both front and back dress
            ' waist styles are disabled. This test reads the numeric udtStyle.LStyle, while most
            ' routines here test udtStyleText.LStyle.
            If udtStyle.ULength = 3 Then
                Select Case udtStyle.LStyle
                    Case 3, 5, 6, 7, 8, 10, 11, 13, 16
                        AllFormSettings.EnableFrontDressWaistStyles(False)
                        AllFormSettings.EnableBackDressWaistStyles(False)
                End Select
            End If
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns lower-closure buttons 0 to 6, 15 and 16 on or off together, then trims them and
    ''' settles LClosure for the style and waistline. It always ends by checking the button at
    ''' LClosure and copying that button's Text into udtStyleText.LClosure, so the stored text
    ''' follows the button label rather than the literals set above.
    ''' </summary>
    Friend Sub EnableSkirtLowerClosures(ByVal bEnabled As Boolean)
        Try
            LClosureBtns(0).Enabled = bEnabled
            LClosureBtns(1).Enabled = bEnabled
            LClosureBtns(2).Enabled = bEnabled
            LClosureBtns(6).Enabled = bEnabled
            LClosureBtns(16).Enabled = bEnabled
            LClosureBtns(15).Enabled = bEnabled
            LClosureBtns(3).Enabled = bEnabled
            LClosureBtns(4).Enabled = bEnabled
            LClosureBtns(5).Enabled = bEnabled
            ' Pegged never allows closure 16, even when enabling, and a current 16 becomes 1.
            Select Case udtStyleText.LStyle
                Case "Pegged"
                    LClosureBtns(16).Enabled = False
                    If udtStyle.LClosure = 16 Then
                        udtStyle.LClosure = 1
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                    End If
            End Select
            '
            ' Adjust the current selection
            '
            If bEnabled = False And gbLoadStyle = False Then
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
                LClosureBtns(udtStyle.LClosure).Checked = True
            End If

            '
            'adjust the closure based on the waistline selected
            '

            Select Case udtStyle.LWaist
                ' Waistlines 2, 5 and 7 remove No Closure and turn a 0 into 1, and 5 and 7 also
                ' remove 16. Waistline 1 only disables button 0 here.
                Case 2 'Waistband
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                Case 5, 7 'Yoke
                    LClosureBtns(0).Enabled = False
                    LClosureBtns(16).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0, 16
                            udtStyle.LClosure = 1
                            udtStyleText.LClosure = "Back Zipper"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                Case 1 'Elastic'
                    LClosureBtns(0).Enabled = False
            End Select
            '
            'Turn off No Closure when the waist style is pegged
            '
            Select Case udtStyle.LWaist
                ' This second waistline pass has the last word. Waistlines 1, 3 and 6 set LClosure
                ' to 0 even if an earlier step chose 1, and every other waistline disables button
                ' 0 and lifts 0 to 1. Example: Pegged with waistline 1 and closure 16 first moves
                ' to 1, then ends at 0, with its text read from LClosureBtns(0).
                Case 1, 3, 6
                    udtStyle.LClosure = 0
                Case Else
                    LClosureBtns(0).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 0
                            udtStyle.LClosure = 1
                    End Select
            End Select
            '
            ' Update the checked status
            '
            LClosureBtns(udtStyle.LClosure).Checked = True
            '
            ' Update the text
            '
            udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
End Module
