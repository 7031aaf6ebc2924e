' Keeps a garment's finished length, hem circumference and the style options that depend on length
' in step between the length buttons, the length combo boxes and the shared style, setting and
' default structures. GetSleeveLength, GetSheathLength, GetSkirtLength and GetPantLength copy the
' preset for the chosen option from udtDefault into udtSetting and the display text. The
' GetDefault routines fill udtDefault itself, and derive any skirt or sheath preset that is still
' zero from body measurements. The Set*LengthOptions routines call the matching Get routine, write
' the result into the combos scaled by udtGlobal.dUnits, and then enable, disable or reset the
' buttons that the new length rules out. SetComboGarmentLength works the other way, reading the
' combo back into udtSetting. While gbLoadStyle is set, the four non-default Get routines leave
' settings untouched, so values loaded with a style survive.
Option Explicit On
Imports DevExpress.XtraEditors

Module modGarmentLengths
    ''' <summary>
    ''' Enables or disables the length option buttons for pants and skirts, and does nothing for
    ''' other garment types. The pant buttons are first all set to bEnabled. Flared or wide leg
    ''' styles then turn the first three off whatever bEnabled says, so the order of these two steps
    ''' matters.
    ''' </summary>
    Friend Sub EnableLengthOptions(ByVal bEnabled As Boolean)
        Select Case giGarmentType
            Case eGarment.Pants, eGarment.PantCapri
                PantLengthBtns(1).Enabled = bEnabled
                PantLengthBtns(2).Enabled = bEnabled
                PantLengthBtns(3).Enabled = bEnabled
                PantLengthBtns(4).Enabled = bEnabled
                PantLengthBtns(5).Enabled = bEnabled

                ' Flared and Wide legs allow only the longer lengths, so a current Shorts, Bermuda
                ' or Knee choice is moved to Pant here. Unlike the block below, this reset does
                ' not call GetPantLength, so the length combo keeps its previous value.
                Select Case udtStyle.PantLegStyle
                    Case ePantLegStyle.Flared, ePantLegStyle.Wide
                        'Flare or Wide Leg --- Lenghts becomes Pants = 1/2 - 3/4 Leg Length
                        PantLengthBtns(1).Enabled = False '     Shorts = Mid-thigh
                        PantLengthBtns(2).Enabled = False '     Bermuda = Knee
                        PantLengthBtns(3).Enabled = False '     Knee = Knee
                        Select Case udtStyle.PantLenOption
                            Case ePantLenOption.Shorts,
                                 ePantLenOption.Bermuda,
                                 ePantLenOption.Knee

                                udtStyle.PantLenOption = ePantLenOption.Pant
                                udtStyleText.PantLenOption = "Pant"
                                ' Indexes the button array by the enum value, so each
                                ' ePantLenOption value must equal the index of its button.
                                PantLengthBtns(udtStyle.PantLenOption).Checked = True

                        End Select
                End Select

                ' When the options are being disabled outside a style load, the length is pinned
                ' to Pant and its preset length and hem circumference are reloaded and shown.
                ' During a style load this is skipped, so the loaded length is kept.
                If Not bEnabled And Not gbLoadStyle Then 'Disable Length Options except Pants
                    udtStyle.PantLenOption = ePantLenOption.Pant
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    Call GetPantLength()
                    ' The combos show display units: the stored value times dUnits, rounded by
                    ' CInt, which rounds halves to even (12.5 becomes 12).
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                End If

            ' Skirt buttons are only enabled or disabled, and the current skirt length option is
            ' not changed here.
            Case eGarment.Skirt
                SkirtLengthBtns(1).Enabled = bEnabled
                SkirtLengthBtns(2).Enabled = bEnabled
                SkirtLengthBtns(3).Enabled = bEnabled
                SkirtLengthBtns(4).Enabled = bEnabled
                SkirtLengthBtns(5).Enabled = bEnabled

        End Select
    End Sub

    ''' <summary>
    ''' Reads the length combo back into udtSetting after an edit and adjusts the settings that
    ''' depend on length. Text that CInt cannot convert raises an exception, and there is no Try in
    ''' this method to catch it.
    ''' </summary>
    Friend Sub SetComboGarmentLength()
        Select Case giGarmentType
            Case eGarment.PantShort,
                     eGarment.Skirt

                '   Skirt or Shorts Placket - Length <= Hip Depth + 7
                udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
                '------------------------------------------------
                'Adjust Flare Depth if Sweep Hemline Depth is >=
                If udtStyle.HemlineSweep = eHem.Sweep Then
                    ' A sweep hemline needs at least 3 of length below the flare depth. Example:
                    ' FlareDepth 18 and a typed length of 20 gives 20 - 3 = 17 < 18, so FinLength
                    ' becomes 21 and the combo is rewritten to show it.
                    If (udtSetting.FinLength - 3) < udtSetting.FlareDepth Then
                        udtSetting.FinLength = udtSetting.FlareDepth + 3
                        cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
                    End If
                End If

            Case eGarment.Dress

                ' The dress combo value includes CInt(Cb) on top of FinLength, so it is subtracted
                ' here, and SetSheathLengthOptions adds it back the same way. Example with dUnits
                ' 1 and Cb 16.4: a combo value of 38 stores 38 - 16 = 22.
                udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits) - CInt(udtMeas.Cb)

                ' Flare depth can be edited only when the length runs more than 1 past HipDepth,
                ' and it is clamped so that at least 3 remains below it. Example: HipDepth 8 and
                ' FinLength 20 enables the combo (20 > 9), and a FlareDepth of 19 is cut to 17.
                If udtSetting.FinLength > udtSetting.HipDepth + 1 Then '----Adjust Flare Depth if Sheath Length is <=
                    cmbFlareDepth.Enabled = True
                    If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
                        udtSetting.FlareDepth = udtSetting.FinLength - 3
                        cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                    End If
                Else
                    cmbFlareDepth.Enabled = False
                End If
                '--------------------------------------------
                'If Sheath Length <= Dart Length Then No Front Torso Darting
                '       Pyramid and Bell Hemlines Prohibits Front Torso Darting
                If udtStyle.HemShape = eHemline.Bell Or udtStyle.HemShape = eHemline.Pyramid Then
                    ' Both sides are negated, so this is the same test as FinLength <=
                    ' LFDartLength. A length no longer than the front dart turns off the front
                    ' torso dart buttons for Bell and Pyramid hemlines.
                    If -udtSetting.FinLength >= -udtSetting.LFDartLength Then
                        FTorsoDartBtns(1).Enabled = False
                        FTorsoDartBtns(2).Enabled = False
                        ' The count is rewritten only when it is not already 0. Button index 0
                        ' stands for no darts, so checking it keeps the buttons in step with
                        ' NumFTorsoDarts.
                        If udtStyle.NumFTorsoDarts <> 0 Then
                            udtStyle.NumFTorsoDarts = 0
                            FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                        End If
                    Else
                        ' A length past the dart re-enables both dart buttons but does not restore
                        ' a dart count that was reset to 0 earlier.
                        FTorsoDartBtns(1).Enabled = True
                        FTorsoDartBtns(2).Enabled = True
                    End If
                End If

            Case eGarment.Pants,
                     eGarment.PantCapri

                'Pants - Length > Pant Inseam & <= Hip Depth + 7
                udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
                ' Pants store their length in PantsFinLength, not FinLength, and
                ' SetPantLegStyleByInseam is called once the new value is stored.
                Call SetPantLegStyleByInseam()

        End Select
        ' This runs after the combo is read above, so it tests the FinLength just set.
        If udtSetting.FinLength < udtSetting.HipDepth + 2 Then
            ' Reached for every garment type after the Select. For Pants and PantCapri, FinLength
            ' is not set in this call, so the test uses whatever FinLength already held. A length
            ' under HipDepth + 2 clears and disables the box pleat, and a longer length does not
            ' re-enable the checkbox here.
            udtStyle.SsBoxPleat = False
            chkSfBoxPleat.Enabled = False
            chkSfBoxPleat.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the preset pant length for the current option and shows it. It then narrows the leg
    ''' style, hem and hem move choices to those that length allows. Any exception goes to
    ''' GeneralError with this method's name instead of propagating.
    ''' </summary>
    Friend Sub SetPantLengthOptions()
        Try
            ' GetPantLength returns at once during a style load, so the combos then show the
            ' loaded PantsFinLength and PantHemCir rather than presets.
            Call GetPantLength()
            cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
            cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString

            '-----------------------------------------------------------------------------
            ' Leggings (shorts) cannot currently perform side pocket, leg styles, and hems
            Select Case udtStyle.PantLenOption
                Case ePantLenOption.Shorts,
                     ePantLenOption.Bermuda,
                     ePantLenOption.Knee

                    ' LStyle is matched by its text value, and any value not named here takes Case
                    ' Else.
                    Select Case udtStyleText.LStyle
                        Case "Leggings"
                            ' Leggings at short lengths call EnablePantsLegStyle(False) and force
                            ' Slim Cut.
                            EnablePantsLegStyle(False)
                            udtStyle.PantLegStyle = ePantLegStyle.Slim
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                        Case Else
                            ' Other styles at short lengths may keep Slim or SlimPlus. The three
                            ' wider styles are disabled, and a current choice among them falls
                            ' back to Slim Cut.
                            PantLegStyleBtns(ePantLegStyle.Slim).Enabled = True 'Slim
                            PantLegStyleBtns(ePantLegStyle.SlimPlus).Enabled = True 'SlimPlus
                            PantLegStyleBtns(ePantLegStyle.Tapered).Enabled = False 'Tapered
                            PantLegStyleBtns(ePantLegStyle.Flared).Enabled = False 'Bell
                            PantLegStyleBtns(ePantLegStyle.Wide).Enabled = False 'Wide
                            'Set Slim Cut if currently set to Tapered, Bell, Wide
                            Select Case udtStyle.PantLegStyle
                                Case ePantLegStyle.Tapered,
                                     ePantLegStyle.Flared,
                                     ePantLegStyle.Wide

                                    udtStyle.PantLegStyle = ePantLegStyle.Slim
                                    udtStyleText.PantLegStyle = "Slim Cut"
                                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                            End Select
                    End Select

                    ' Short lengths cannot use the Hemline hem, so that button is disabled and a
                    ' selected Hemline becomes Straight, whose display text is "None". The hem
                    ' move is zeroed in both the combo and udtSetting so the two agree.
                    PantHemBtns(eHem.Hemline).Enabled = False 'Hemline
                    Select Case udtStyle.PantsHemline
                        Case eHem.Hemline
                            udtStyle.PantsHemline = eHem.Straight
                            udtStyleText.PantsHemline = "None"
                            PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End Select
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0

                Case ePantLenOption.Capri, ePantLenOption.Pant 'Capri or Pant Length
                    ' Each named body style applies its own leg style and hem move rules. An
                    ' LStyle not listed leaves every button and PantHemMove as they were. None of
                    ' these cases touches PantHemBtns, so the hem buttons keep whatever state
                    ' earlier calls left.
                    Select Case udtStyleText.LStyle

                        Case "Palazzo"
                            Call EnablePantsLegStyle(False)
                            cmbPantHemMove.Enabled = False
                            cmbPantHemMove.Text = "0"
                            udtSetting.PantHemMove = 0

                        Case "Ruched"
                            EnablePantsLegStyle(True)
                            ' Ruched enables the leg styles, then disables button 5 by index, and
                            ' a Wide choice falls back to Tapered.
                            PantLegStyleBtns(5).Enabled = False
                            Select Case udtStyle.PantLegStyle
                                Case ePantLegStyle.Wide
                                    udtStyle.PantLegStyle = ePantLegStyle.Tapered
                                    udtStyleText.PantLegStyle = "Tapered"
                                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                            End Select

                        Case "Princess",
                             "12 Gore",
                             "Infinity",
                             "No Sideseam"

                            EnablePantsLegStyle(True)
                            cmbPantHemMove.Enabled = False
                            cmbPantHemMove.Text = "0"
                            udtSetting.PantHemMove = 0

                        Case "Classic",
                             "Stretch Yoke",
                             "Jeans"

                            EnablePantsLegStyle(True)
                            cmbPantHemMove.Enabled = True
                            ' In this method, only these styles enable the hem move combo. The
                            ' move is reset to the default each time, discarding a typed value,
                            ' and it is shown scaled and rounded to udtGlobal.RoundUnits decimal
                            ' places.
                            udtSetting.PantHemMove = udtDefault.PantHemMove
                            cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                        Case "Side Panel"
                            ' Side Panel enables only these three buttons by index and leaves the
                            ' rest in their previous state. It does not check or reset the current
                            ' leg style.
                            PantLegStyleBtns(1).Enabled = True 'Slim
                            PantLegStyleBtns(2).Enabled = True 'Tapered
                            PantLegStyleBtns(4).Enabled = True 'SlimPlus
                            cmbPantHemMove.Enabled = False
                            cmbPantHemMove.Text = "0"
                            udtSetting.PantHemMove = 0
                    End Select

            End Select
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the skirt's preset length. FinLength holds the skirt length directly, with no Cb
    ''' offset as the dress uses.
    ''' </summary>
    Friend Sub SetSkirtLengthOptions()
        Call GetSkirtLength()
        cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
    End Sub

    Friend Sub SetSheathLengthOptions()
        Call GetSheathLength()
        ' The inverse of the Dress branch in SetComboGarmentLength: the whole-number Cb is added
        ' to FinLength before scaling. Example with dUnits 1, Cb 16.4 and FinLength 22: CInt(16.4)
        ' = 16, so the combo shows 38.
        cmbLength.Text = CInt((CInt(udtMeas.Cb) + udtSetting.FinLength) * udtGlobal.dUnits).ToString
    End Sub

    ''' <summary>
    ''' Loads the sleeve preset, then limits the sleeve seam choices by length. Exceptions go to
    ''' GeneralError.
    ''' </summary>
    Friend Sub SetSleeveLengthOptions()
        Try
            Call GetSleeveLength()

            If Not gbLoadStyle Then
                ' Unlike the other length combos, these values are not passed through CInt, so
                ' fractional values show with all their decimals.
                cmbSleeveLength.Text = (udtSetting.SleeveLength * udtGlobal.dUnits).ToString
                cmbSleeveHemCir.Text = (udtSetting.SleeveHemCir * udtGlobal.dUnits).ToString
            End If

            Select Case udtStyle.SleeveLenOption
                Case eSleeveLenOption.Short,
                     eSleeveLenOption.Elbow,
                     eSleeveLenOption.ThreeQtr

                    ' Slit, Notched and Shaped seams are disabled at Short, Elbow and Three Qtr
                    ' lengths, and a current one of them falls back to Tapered.
                    SleeveSeamBtns(6).Enabled = False 'Slit
                    SleeveSeamBtns(4).Enabled = False 'Notched
                    SleeveSeamBtns(5).Enabled = False 'Shaped
                    Select Case udtStyle.SleeveSeam
                        Case eSleeveSeam.Notched, eSleeveSeam.Shaped, eSleeveSeam.Slit
                            udtStyle.SleeveSeam = eSleeveSeam.Tapered
                            udtStyleText.SleeveSeam = "Tapered"
                            SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
                    End Select

                Case Else
                    ' Any other length re-enables those three seams only for puff, bell cuff puff,
                    ' short bell and bishop sleeves that are not detachable. For other sleeves
                    ' they stay as an earlier short-length call left them.
                    Select Case udtStyle.SleeveStyle
                        Case eSleeve.Puff, eSleeve.BellCuffPuff, eSleeve.ShortBellSleeve, eSleeve.Bishop
                            If udtStyle.SleeveDetachable = False Then
                                SleeveSeamBtns(6).Enabled = True 'Slit
                                SleeveSeamBtns(4).Enabled = True 'Notched
                                SleeveSeamBtns(5).Enabled = True 'Shaped
                            End If
                    End Select
            End Select
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the length and hem circumference preset for the current sleeve option into udtSetting
    ''' and sets its display text. An unrecognised option is treated as Wrist, and the style is
    ''' rewritten to Wrist so later checks see a valid value. Skipped while a style is loading.
    ''' </summary>
    Friend Sub GetSleeveLength()
        If gbLoadStyle Then Exit Sub

        Select Case udtStyle.SleeveLenOption
            Case eSleeveLenOption.Short
                udtSetting.SleeveLength = udtDefault.SleeveShortLen
                udtSetting.SleeveHemCir = udtDefault.SleeveShortHem
                udtStyleText.SleeveLenOption = "Short"
            Case eSleeveLenOption.Elbow
                udtSetting.SleeveLength = udtDefault.SleeveElbowLen
                udtSetting.SleeveHemCir = udtDefault.SleeveElbowHem
                udtStyleText.SleeveLenOption = "Elbow"
            Case eSleeveLenOption.ThreeQtr
                udtSetting.SleeveLength = udtDefault.SleeveThreeQtrLen
                udtSetting.SleeveHemCir = udtDefault.SleeveThreeQtrHem
                udtStyleText.SleeveLenOption = "Three Qtr"
            Case eSleeveLenOption.Wrist
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                udtStyleText.SleeveLenOption = "Wrist"
            Case Else
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
                udtSetting.SleeveHemCir = udtDefault.SleeveWristHem
                udtStyleText.SleeveLenOption = "Wrist"
                udtStyle.SleeveLenOption = eSleeveLenOption.Wrist
        End Select
    End Sub

    ''' <summary>
    ''' Fills udtDefault's underarm length and hem circumference from its own per-option presets,
    ''' falling back to Wrist. Unlike GetSleeveLength, it runs during style loads too and changes
    ''' nothing in udtSetting.
    ''' </summary>
    Friend Sub GetDefaultSleeveLength()
        Select Case udtDefault.SleeveLengthOption
            Case eSleeveLenOption.Short
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveShortLen
                udtDefault.SleeveHemCir = udtDefault.SleeveShortHem
            Case eSleeveLenOption.Elbow
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveElbowLen
                udtDefault.SleeveHemCir = udtDefault.SleeveElbowHem
            Case eSleeveLenOption.ThreeQtr
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveThreeQtrLen
                udtDefault.SleeveHemCir = udtDefault.SleeveThreeQtrHem
            Case eSleeveLenOption.Wrist
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveWristLen
                udtDefault.SleeveHemCir = udtDefault.SleeveWristHem
            Case Else
                udtDefault.SleeveUnderarmLength = udtDefault.SleeveWristLen
                udtDefault.SleeveHemCir = udtDefault.SleeveWristHem
                udtDefault.SleeveLengthOption = eSleeveLenOption.Wrist
        End Select
    End Sub

    ''' <summary>
    ''' Copies the sheath preset into FinLength, falling back to Knee for an unknown option. Skipped
    ''' while a style loads, so a loaded FinLength is kept.
    ''' </summary>
    Friend Sub GetSheathLength()
        If gbLoadStyle Then Exit Sub

        Select Case udtStyle.SheathLenOption
            Case eSheathLenOption.Short
                udtSetting.FinLength = udtDefault.SheathShortLen
                udtStyleText.SheathLenOption = "Short"
            Case eSheathLenOption.Mini
                udtSetting.FinLength = udtDefault.SheathMiniLen
                udtStyleText.SheathLenOption = "Mini"
            Case eSheathLenOption.Knee
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtStyleText.SheathLenOption = "Knee"
            Case eSheathLenOption.Midi
                udtSetting.FinLength = udtDefault.SheathMidiLen
                udtStyleText.SheathLenOption = "Midi"
            Case eSheathLenOption.Maxi
                udtSetting.FinLength = udtDefault.SheathMaxiLen
                udtStyleText.SheathLenOption = "Maxi"
            Case eSheathLenOption.Floor
                udtSetting.FinLength = udtDefault.SheathFloorLen
                udtStyleText.SheathLenOption = "Floor"
            Case Else
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtStyle.SheathLenOption = eSheathLenOption.Knee
                udtStyleText.SheathLenOption = "Knee"
        End Select
    End Sub

    ''' <summary>
    ''' Sets udtDefault.FinLength and SheathFinLength from the preset for the default option, and
    ''' derives that preset from measurements when it is still 0. Zero counts as unset, so a preset
    ''' of 0 is recomputed on each call, while nonzero presets are left alone.
    ''' </summary>
    Friend Sub GetDefaultSheathLength()

        Select Case udtDefault.SheathLenOption
            Case eSheathLenOption.Short
                If udtDefault.SheathShortLen = 0 Then udtDefault.SheathShortLen = udtSetting.HipDepth
                udtDefault.FinLength = udtDefault.SheathShortLen
                udtDefault.SheathFinLength = udtDefault.SheathShortLen
                udtDefault.SheathLengthName = "Short"

            Case eSheathLenOption.Mini
                ' Example with KneeDepth 22 when those presets are 0: Mini becomes 16, Knee 22 and
                ' Midi 25.
                If udtDefault.SheathMiniLen = 0 Then udtDefault.SheathMiniLen = udtSetting.KneeDepth - 6
                udtDefault.FinLength = udtDefault.SheathMiniLen
                udtDefault.SheathFinLength = udtDefault.SheathMiniLen
                udtDefault.SheathLengthName = "Mini"

            Case eSheathLenOption.Knee
                If udtDefault.SheathKneeLen = 0 Then udtDefault.SheathKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLengthName = "Knee"

            Case eSheathLenOption.Midi
                If udtDefault.SheathMidiLen = 0 Then udtDefault.SheathMidiLen = udtSetting.KneeDepth + 3
                udtDefault.FinLength = udtDefault.SheathMidiLen
                udtDefault.SheathFinLength = udtDefault.SheathMidiLen
                udtDefault.SheathLengthName = "Midi"

            Case eSheathLenOption.Maxi
                ' Maxi and Floor start from Height minus Cb and leave 6 and 8 respectively.
                ' Example: Height 64 and Cb 16 give Maxi 42 and Floor 40.
                If udtDefault.SheathMaxiLen = 0 Then udtDefault.SheathMaxiLen = udtMeas.Height - udtMeas.Cb - 6
                udtDefault.FinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathFinLength = udtDefault.SheathMaxiLen
                udtDefault.SheathLengthName = "Maxi"

            Case eSheathLenOption.Floor
                If udtDefault.SheathFloorLen = 0 Then udtDefault.SheathFloorLen = udtMeas.Height - udtMeas.Cb - 8
                udtDefault.FinLength = udtDefault.SheathFloorLen
                udtDefault.SheathFinLength = udtDefault.SheathFloorLen
                udtDefault.SheathLengthName = "Floor"

            Case Else
                If udtDefault.SheathKneeLen = 0 Then udtDefault.SheathKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SheathKneeLen
                udtDefault.SheathFinLength = udtDefault.SheathKneeLen
                udtDefault.SheathLenOption = eSheathLenOption.Knee
                udtDefault.SheathLengthName = "Knee"

        End Select
    End Sub

    ''' <summary>
    ''' Works like GetSheathLength but reads the skirt presets, with Knee as the fallback.
    ''' </summary>
    Friend Sub GetSkirtLength()
        If gbLoadStyle Then Exit Sub

        Select Case udtStyle.SkirtLenOption
            Case eSkirtLenOption.Mini
                udtSetting.FinLength = udtDefault.SkirtMiniLen
                udtStyleText.SkirtLenOption = "Mini"
            Case eSkirtLenOption.Knee
                udtSetting.FinLength = udtDefault.SkirtKneeLen
                udtStyleText.SkirtLenOption = "Knee"
            Case eSkirtLenOption.Midi
                udtSetting.FinLength = udtDefault.SkirtMidiLen
                udtStyleText.SkirtLenOption = "Midi"
            Case eSkirtLenOption.Maxi
                udtSetting.FinLength = udtDefault.SkirtMaxiLen
                udtStyleText.SkirtLenOption = "Maxi"
            Case eSkirtLenOption.Floor
                udtSetting.FinLength = udtDefault.SkirtFloorLen
                udtStyleText.SkirtLenOption = "Floor"
            Case Else
                udtSetting.FinLength = udtDefault.SkirtKneeLen
                udtStyle.SkirtLenOption = eSkirtLenOption.Knee
                udtStyleText.SkirtLenOption = "Knee"
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same lazy derivation and offsets as GetDefaultSheathLength for Mini, Knee, Midi,
    ''' Maxi and Floor, but it has no Short option and sets only FinLength.
    ''' </summary>
    Friend Sub GetDefaultSkirtLength()

        Select Case udtDefault.SkirtLenOption
            Case eSkirtLenOption.Mini
                If udtDefault.SkirtMiniLen = 0 Then udtDefault.SkirtMiniLen = udtSetting.KneeDepth - 6
                udtDefault.FinLength = udtDefault.SkirtMiniLen
                udtDefault.SkirtLengthName = "Mini"

            Case eSkirtLenOption.Knee
                If udtDefault.SkirtKneeLen = 0 Then udtDefault.SkirtKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"

            Case eSkirtLenOption.Midi
                If udtDefault.SkirtMidiLen = 0 Then udtDefault.SkirtMidiLen = udtSetting.KneeDepth + 3
                udtDefault.FinLength = udtDefault.SkirtMidiLen
                udtDefault.SkirtLengthName = "Midi"

            Case eSkirtLenOption.Maxi
                If udtDefault.SkirtMaxiLen = 0 Then udtDefault.SkirtMaxiLen = udtMeas.Height - udtMeas.Cb - 6
                udtDefault.FinLength = udtDefault.SkirtMaxiLen
                udtDefault.SkirtLengthName = "Maxi"

            Case eSkirtLenOption.Floor
                If udtDefault.SkirtFloorLen = 0 Then udtDefault.SkirtFloorLen = udtMeas.Height - udtMeas.Cb - 8
                udtDefault.FinLength = udtDefault.SkirtFloorLen
                udtDefault.SkirtLengthName = "Floor"

            Case Else
                If udtDefault.SkirtKneeLen = 0 Then udtDefault.SkirtKneeLen = udtSetting.KneeDepth
                udtDefault.FinLength = udtDefault.SkirtKneeLen
                udtDefault.SkirtLengthName = "Knee"
                udtDefault.SkirtLenOption = eSkirtLenOption.Knee

        End Select
    End Sub

    ''' <summary>
    ''' Get Pant Length Variables
    ''' </summary>
    Friend Sub GetPantLength()
        ' Returns before reading presets while a style loads, so callers then keep the loaded
        ' PantsFinLength and PantHemCir. For an unknown option, both values come from the ankle
        ' preset and the option is rewritten to Pant.
        If gbLoadStyle Then Exit Sub

        Select Case udtStyle.PantLenOption
            Case ePantLenOption.Shorts
                udtSetting.PantsFinLength = udtDefault.PantShortsLen
                udtSetting.PantHemCir = udtDefault.PantShortsHem
                udtStyleText.PantLenOption = "Shorts"
            Case ePantLenOption.Bermuda
                udtSetting.PantsFinLength = udtDefault.PantBermudaLen
                udtSetting.PantHemCir = udtDefault.PantBermudaHem
                udtStyleText.PantLenOption = "Bermuda"
            Case ePantLenOption.Knee
                udtSetting.PantsFinLength = udtDefault.PantKneeLen
                udtSetting.PantHemCir = udtDefault.PantKneeHem
                udtStyleText.PantLenOption = "Knee"
            Case ePantLenOption.Capri
                udtSetting.PantsFinLength = udtDefault.PantCapriLen
                udtSetting.PantHemCir = udtDefault.PantCapriHem
                udtStyleText.PantLenOption = "Capri"
            Case ePantLenOption.Pant
                udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                udtSetting.PantHemCir = udtDefault.PantAnkleHem
                udtStyleText.PantLenOption = "Pant"
            Case Else
                udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                udtSetting.PantHemCir = udtDefault.PantAnkleHem
                udtStyleText.PantLenOption = "Pant"
                udtStyle.PantLenOption = ePantLenOption.Pant
        End Select
    End Sub

    ''' <summary>
    ''' Get Default Pant Length Variables
    ''' </summary>
    Friend Sub GetDefaultPantLength()
        ' Fills udtDefault's pant length, hem circumference and name from the presets for the
        ' default option, and an unknown option becomes Pant. Pant presets are not derived from
        ' measurements here, so a zero preset stays zero.
        Select Case udtDefault.PantLengthOption
            Case ePantLenOption.Shorts
                udtDefault.PantsFinLength = udtDefault.PantShortsLen
                udtDefault.PantHemCir = udtDefault.PantShortsHem
                udtDefault.PantLengthName = "Shorts"
            Case ePantLenOption.Bermuda
                udtDefault.PantsFinLength = udtDefault.PantBermudaLen
                udtDefault.PantHemCir = udtDefault.PantBermudaHem
                udtDefault.PantLengthName = "Bermuda"
            Case ePantLenOption.Knee
                udtDefault.PantsFinLength = udtDefault.PantKneeLen
                udtDefault.PantHemCir = udtDefault.PantKneeHem
                udtDefault.PantLengthName = "Knee"
            Case ePantLenOption.Capri
                udtDefault.PantsFinLength = udtDefault.PantCapriLen
                udtDefault.PantHemCir = udtDefault.PantCapriHem
                udtDefault.PantLengthName = "Capri"
            Case ePantLenOption.Pant
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = udtDefault.PantAnkleHem
                udtDefault.PantLengthName = "Pant"
            Case Else
                udtDefault.PantsFinLength = udtDefault.PantAnkleLen
                udtDefault.PantHemCir = udtDefault.PantAnkleHem
                udtDefault.PantLengthName = "Pant"
                udtDefault.PantLengthOption = ePantLenOption.Pant
        End Select
    End Sub

End Module
