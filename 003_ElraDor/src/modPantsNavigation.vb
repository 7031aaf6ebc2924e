' Works out which lower-garment (pants) options the user may pick and keeps the chosen ones valid
' as style, waistline, waist fit, closure, leg style, length and hemline change. The routines
' share global state: udtStyle holds numeric option codes, udtStyleText holds the matching
' captions, udtSetting holds measurements, and arrays such as LClosureBtns, WaistBtns and
' PantHemBtns are indexed by those same codes. When an option is disabled while it is selected,
' the code moves the selection to a permitted code and keeps the code, caption and checked button
' in step. When gbLoadStyle is set, many of these resets are skipped so a loaded style keeps its
' values, but some are not. ResetPantStyles runs the steps in a fixed order, and a later step may
' undo what an earlier one enabled, so the order matters whenever one of them changes.
#Region " Imports "

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors

Imports System.Reflection

#End Region ' Imports

Friend Module modPantsNavigation

#Region " Enable Pant Style Categories "

    ''' <summary>
    ''' Rebuilds the whole pants panel after a style change or load. EnablePantStyleSettings runs
    ''' first because it switches nearly every combo back on and resets drops, hem move and
    ''' side-seam move. The style, waistline, leg and length steps then narrow that baseline in
    ''' turn. The two Selects at the end run last on purpose. They call EnableWaistFit and
    ''' EnablePantsLowerClosures again from the waistline alone, so their result replaces the
    ''' closure and waist-fit enabling that EnableInitialPantStyleSettings chose per style.
    ''' </summary>
    Friend Sub ResetPantStyles()

        EnablePantStyleSettings() ' Enables basic pant settings.
        EnableInitialPantStyleSettings()
        EnablePantWaistlinesByStyle()
        EnablePantLegsByStyle()
        ChangeFinishedPantLength()
        ' These seven styles get every hemline disabled. Outside a load, that also resets the
        ' hemline to 0 "None". All other styles pick hemlines from the leg style. That path starts
        ' with EnableLengthOptions(True), and it runs after EnableInitialPantStyleSettings has
        ' called EnableLengthOptions(False) for Puzzle, Pegged and Chevron. The later call is the
        ' one whose effect remains.
        Select Case udtStyleText.LStyle
            Case "Briefs", "Booty Shorts", "Tap Shorts", "Running Shorts", "Contoured", "Tiered", "Dojo Pants"
                EnablePantsHemlines(False)
            Case Else
                SetPantHemlinesByLegStyle()
        End Select

        ' Waistlines 2, 5 and 7 call EnableWaistFit(True, 1) and allow lower closures. Any other
        ' waistline calls EnableWaistFit(True, 3) and disables closures. Outside a load, disabling
        ' closures sets the closure to 0, and the waistline pass inside EnablePantsLowerClosures
        ' then has the last word.
        Select Case udtStyle.LWaist
            Case 2, 5, 7
                EnableWaistFit(True, 1)
                EnablePantsLowerClosures(True)
            Case Else
                EnableWaistFit(True, 3)
                EnablePantsLowerClosures(False)
        End Select

    End Sub
    ''' <summary>
    ''' The pocket is reset to No Pocket on every style change; a loaded style keeps its own. The
    ''' Selects below each handle one option group, so a style can appear in several of them.
    ''' </summary>
    Friend Sub EnableInitialPantStyleSettings()

        If Not gbLoadStyle Then
            udtStyle.LPocket = 0
            udtStyleText.LPocket = "No Pocket"
            LPockets(udtStyle.LPocket).Checked = True
        End If

        With udtStyleText
            Select Case .LStyle
                ' The gusset checkbox is disabled for Dojo Pants and enabled for every other
                ' style; the next Select disables it again for Dojo Pants with the same result.
                Case "Dojo Pants"
                    chkPantGusset.Enabled = False
                Case Else
                    chkPantGusset.Enabled = True
            End Select

            ' Jeans always get leg style code 1 with its caption, plus 0 front and 1 back waist
            ' darts, even during a load. The leg-style button is not checked here. Only the three
            ' waist drops depend on loading: outside a load each becomes 1.5, and
            ' ResetWaistDropCombos copies them to the combos.
            Select Case .LStyle
                Case "Jeans"
                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"
                    udtStyle.NumFWaistDarts = 0
                    udtStyle.NumBWaistDarts = 1
                    If Not gbLoadStyle Then
                        udtSetting.SsDrop = 1.5
                        udtSetting.CfDrop = 1.5
                        udtSetting.CbDrop = 1.5
                        ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                    End If
                Case "Dojo Pants"
                    chkPantGusset.Enabled = False

            End Select

            ' Front and back dart-position combos are only enabled for the four paneled styles
            ' listed. Every other style disables both, so a later step must re-enable them if
            ' needed, as SetPantWaistlineOptions does for waistlines 2 and 7.
            Select Case .LStyle
                Case "Princess", "12 Gore", "Ruched", "Side Panel"
                    cmbFDartPosition.Enabled = True
                    cmbBDartPosition.Enabled = True
                Case Else
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False
            End Select

            ' For these styles the hem-move setting and its combo text are zeroed together. There
            ' is no Case Else, so other styles keep the enabled state and value
            ' EnablePantStyleSettings gave them.
            Select Case .LStyle
                Case "Tiered", "Briefs", "Leggings", "Princess", "Side Panel", "No Sideseam", "Sweat Pants", "Dojo Pants", "12 Gore", "Ruched", "Palazzo", "Puzzle", "Contoured", "Boyfriend", "No Ss Boyfriend", "Tap Shorts", "Booty Shorts", "Running Shorts", "Chevron"
                    cmbPantHemMove.Enabled = False
                    cmbPantHemMove.Text = "0"
                    udtSetting.PantHemMove = 0
            End Select

            ' Wild cut is disabled for these styles. If it was on, both udtStyle.WildCut and the
            ' checkbox are cleared, so a disabled option never stays selected.
            Select Case .LStyle
                Case "Side Placket", "Jeans", "Contoured", "Dojo Pants", "Palazzo", "Work Out", "Sweat Pants", "Side Panel", "Yoked", "Tap Shorts", "Dojo Pants", "Running Shorts", "Booty Shorts", "Leggings", "Pegged", "Stretch Yoke"
                    chkWildCut.Enabled = False
                    If udtStyle.WildCut Then
                        udtStyle.WildCut = False
                        chkWildCut.Checked = False
                    End If
            End Select

            ' Crotch cut and crotch shape are switched off for these styles and on for the rest.
            ' Outside a load, EnablePantsCrotchCut(False) also forces crotch cut 1 "Slack Cut".
            Select Case .LStyle
                Case "Side Placket", "Leggings", "Palazzo", "Sweat Pants", "Dojo Pants", "Pegged", "Side Panel", "Work Out", "Tap Shorts", "Dojo Pants", "Booty Shorts", "Briefs"
                    EnablePantsCrotchCut(False)
                    EnableCrotchShape(False)
                Case Else
                    EnablePantsCrotchCut(True)
                    EnableCrotchShape(True)
            End Select

            ' There are three closure outcomes. The first group gets no closures, which outside a
            ' load means closure 0. Palazzo and Yoked get closures but lose button 15. The first
            ' thing a 15 moves to here is 2 "Front Zipper", set after EnablePantsLowerClosures has
            ' already run its own checks.
            Select Case .LStyle
                Case "Side Placket", "Jeans", "Sweat Pants", "Dojo Pants", "Inset Panel", "Work Out", "Side Panel", "Tap Shorts", "Stretch Yoke", "Running Shorts", "Booty Shorts", "Leggings"
                    EnablePantsLowerClosures(False)
                Case "Palazzo", "Yoked"
                    EnablePantsLowerClosures(True)
                    LClosureBtns(15).Enabled = False
                    If udtStyle.LClosure = 15 Then
                        udtStyle.LClosure = 2
                        udtStyleText.LClosure = "Front Zipper"
                        LClosureBtns(2).Checked = True
                    End If
                Case Else
                    EnablePantsLowerClosures(True)
            End Select

            ' Length options are switched off for the first group. The second group keeps only
            ' length buttons 4 and 5 enabled. Every other style gets all of them.
            Select Case .LStyle
                Case "Briefs", "Dojo Pants", "Contoured", "Convertible", "Tap Shorts", "Booty Shorts", "Running Shorts"
                    EnableLengthOptions(False)
                Case "Tiered", "Puzzle", "Pegged", "Chevron"
                    EnableLengthOptions(False)
                    PantLengthBtns(4).Enabled = True
                    PantLengthBtns(5).Enabled = True
                Case Else
                    EnableLengthOptions(True)
            End Select

            ' Waist-fit enabling per style. No Sideseam only disables fit button 3 and moves a fit
            ' of 3 to 1 "Fitted". Styles not listed fall back to the waistline: 2, 5 or 7 call
            ' EnableWaistFit(True, 1), and anything else calls EnableWaistFit(False, 3).
            Select Case .LStyle
                Case "Jeans"
                    EnableWaistFit(False, 1)
                Case "Tap Shorts", "Sweat Pants", "Dojo Pants", "Pegged"
                    EnableWaistFit(False, 3)
                Case "No Sideseam"
                    WaistFitBtns(3).Enabled = False
                    If udtStyle.WaistFit = 3 Then
                        udtStyle.WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        WaistFitBtns(udtStyle.WaistFit).Checked = True
                    End If
                Case Else
                    Select Case udtStyle.LWaist
                        Case 2, 5, 7
                            EnableWaistFit(True, 1)
                        Case Else
                            EnableWaistFit(False, 3)
                    End Select
            End Select

            ' Each style here turns off further combos or sets fixed values on top of the baseline
            ' from EnablePantStyleSettings. A style listed with no lines, such as Boyfriend, keeps
            ' that baseline unchanged.
            Select Case .LStyle
                ' Contoured fixes finished length to the default ankle length, flare to 3 and back
                ' dart position to 3. The flare and dart combos show stored × dUnits, rounded to
                ' RoundUnits decimals; for example, with dUnits 2 and RoundUnits 1, a flare of 3
                ' shows as "6".
                Case "Contoured"
                    cmbHemWidth.Enabled = False
                    cmbLength.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbPantFlare.Enabled = True
                    cmbLength.Text = udtDefault.PantAnkleLen.ToString
                    udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    udtSetting.PantFlare = 3
                    cmbPantFlare.Text = Math.Round(udtSetting.PantFlare * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    udtSetting.BTorsoDartPosition = 3
                    cmbBDartPosition.Text = Math.Round(udtSetting.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case "Pegged"
                    cmbHipShape.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbLowWaist.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                ' Convertible only ever raises the finished length. A length below the default
                ' ankle length is lifted to it, and the combo shows CInt(length × dUnits); CInt
                ' rounds halves to even, so 37.5 shows as 38. A longer length is kept. The shorts
                ' inseam is always reset, and the length option is forced to 5 "Pant".
                Case "Convertible"
                    cmbLength.Enabled = False
                    If udtSetting.PantsFinLength < udtDefault.PantAnkleLen Then
                        cmbLength.Text = CInt(udtDefault.PantAnkleLen * udtGlobal.dUnits).ToString
                        udtSetting.PantsFinLength = udtDefault.PantAnkleLen
                    End If
                    udtSetting.ShortsInseamLength = udtDefault.PantShortsLen
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                ' Outside a load, Stretch Yoke sets all three waist drops equal to the yoke depth.
                ' The drop, low-waist and ease combos are then locked so those drops cannot be
                ' edited apart from it; only the yoke depth combo stays editable.
                Case "Stretch Yoke"
                    If Not gbLoadStyle Then
                        udtSetting.SsDrop = udtSetting.LYokeDepth
                        udtSetting.CfDrop = udtSetting.LYokeDepth
                        udtSetting.CbDrop = udtSetting.LYokeDepth
                        ResetWaistDropCombos(udtSetting.CfDrop, udtSetting.CbDrop, udtSetting.SsDrop)
                    End If
                    cmbLowWaist.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbLYokeDepth.Enabled = True
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                Case "Yoked"
                    cmbLYokeDepth.Enabled = True
                ' These three styles lock most shaping combos. They reset the drop combos with
                ' zeros, even during a load, unlike the Jeans and Stretch Yoke drop resets above.
                Case "Side Placket", "Sweat Pants", "Dojo Pants"
                    cmbWaistEase.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbHemWidth.Enabled = False
                    cmbLowWaist.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbSsMove.Enabled = False
                    ResetWaistDropCombos(0, 0, 0)
                Case "Side Panel"
                    cmbPanelWidth.Enabled = True
                Case "Boyfriend", "No Ss Boyfriend"
                Case "No Sideseam"
                    cmbHipShape.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                Case "Tiered"
                    cmbHemCir.Enabled = False
                    cmbHemWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                Case "Puzzle"
                    cmbKneeDepth.Enabled = False
                Case "Palazzo"
                    cmbHemCir.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                Case "Leggings"
                    cmbHemWidth.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbCrotchEase.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                Case "Briefs"
                    cmbLength.Enabled = False
                    cmbHemWidth.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                Case "Booty Shorts", "Running Shorts"
                    cmbHemWidth.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbWaistband.Enabled = False
                    cmbLength.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                ' Tap Shorts disables almost every fit and length combo. The hip-ease combo is
                ' handled separately by the test below.
                Case "Tap Shorts"
                    cmbHemWidth.Enabled = False
                    cmbWaistEase.Enabled = False
                    cmbCrotchEase.Enabled = False
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    cmbSsMove.Enabled = False
                    cmbFCrotchExt.Enabled = False
                    cmbBCrotchExt.Enabled = False
                    cmbHipDepth.Enabled = False
                    cmbHipShape.Enabled = False
                    cmbLowWaist.Enabled = False
                    cmbLength.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbWaistband.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    If udtStyleText.LStyle = "Boxers" Or udtStyleText.LStyle = "Tap Shorts" Then
                        cmbHipEase.Enabled = True
                    Else
                        cmbHipEase.Enabled = False
                    End If
            End Select
        End With ' udtStyle

        ' Ensures a disabled hem-move combo never carries a non-zero value, whatever Select above
        ' disabled it.
        If Not cmbPantHemMove.Enabled Then
            udtSetting.PantHemMove = 0
            cmbPantHemMove.Text = "0"
        End If

        With udtStyleText
            ' Sweat Pants and Dojo Pants always end with leg style 4 "Straight" and its button
            ' checked, even while loading. EnablePantsLegStyle forces the same for these two.
            If .LStyle = "Sweat Pants" OrElse .LStyle = "Dojo Pants" Then
                udtStyle.PantLegStyle = 4
                udtStyleText.PantLegStyle = "Straight"
                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End If
        End With ' udtStyleText

    End Sub
    ''' <summary>
    ''' Responds to a change of waist fit. It starts by enabling all waistlines and closures, then
    ''' narrows them. EnablePantsLowerClosures(True) runs its own waistline checks against the
    ''' current values before this method edits them, so the closure may be changed again below.
    ''' </summary>
    Friend Sub SetPantsWaistFitOptions()

        EnableWaistlines(True)
        EnablePantsLowerClosures(True)

        ' Fit 1 or 2 removes waistlines 3 and 6 and closures 0 and 15. A closure of 0 or 15
        ' becomes 1 "Back Zipper", and the waist-ease combo is enabled. The skort panel stays
        ' available only on waistline 2.
        Select Case udtStyle.WaistFit
            Case 1, 2
                If udtStyle.LWaist = 2 Then
                    chkSkortPanel.Enabled = True
                Else
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
                End If
                WaistBtns(3).Enabled = False
                WaistBtns(6).Enabled = False
                LClosureBtns(0).Enabled = False
                LClosureBtns(15).Enabled = False
                Select Case udtStyle.LClosure
                    Case 0, 15
                        udtStyle.LClosure = 1
                        udtStyleText.LClosure = "Back Zipper"
                        LClosureBtns(udtStyle.LClosure).Checked = True
                End Select
                cmbWaistEase.Enabled = True
            ' Any other fit (for example 3) clears the skort panel and allows closure 0. It
            ' removes waistlines 2, 5 and 7 and moves any of them to 1 "Casing".
            Case Else
                chkSkortPanel.Enabled = False
                chkSkortPanel.Checked = False
                udtStyle.SkortPanel = False
                LClosureBtns(0).Enabled = True
                WaistBtns(2).Enabled = False
                WaistBtns(7).Enabled = False
                WaistBtns(5).Enabled = False
                Select Case udtStyle.LWaist
                    Case 2, 5, 7
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                        WaistBtns(udtStyle.LWaist).Checked = True
                End Select ' udtStyle.LWaist
                ' Runs on the waistline left by the previous Select. For example, waistline 2 has
                ' just become 1, so closures are disabled, and outside a load the closure becomes
                ' 0. For any other remaining waistline only closure 15 is removed, falling back to
                ' 0.
                Select Case udtStyle.LWaist
                    Case 1, 3, 6
                        EnablePantsLowerClosures(False)
                    Case Else
                        LClosureBtns(15).Enabled = False
                        If udtStyle.LClosure = 15 Then
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                        End If
                End Select ' udtStyle.LWaist
                cmbWaistEase.Enabled = False
        End Select ' udtStyle.WaistFit

    End Sub

    ''' <summary>
    ''' Responds to a change of waistline. It first puts facings, ease, yoke depth and hip depth
    ''' back to a fixed starting state. It then limits closures, skort panel, waist fit, drops and
    ''' leg styles by waistline and style. Waistline codes not handled below, such as 4, keep only
    ''' that starting state and the two Selects before the main one.
    ''' </summary>
    Friend Sub SetPantWaistlineOptions()

        Try

            cmbFacings.Enabled = False
            cmbWaistEase.Enabled = True
            cmbLYokeDepth.Enabled = False
            cmbHipDepth.Enabled = True

            ' Closure 16 is disabled for these three styles and enabled for all others. A selected
            ' 16 is not moved here; the waistline cases below handle that.
            With udtStyleText
                Select Case .LStyle
                    Case "Side Panel", "Side Placket", "No Ss Boyfriend"
                        LClosureBtns(16).Enabled = False
                    Case Else
                        LClosureBtns(16).Enabled = True
                End Select
            End With ' udtStyleText

            ' The skort panel is only offered for the Classic style on waistline 2 "Waistband". In
            ' every other case it is unchecked and cleared in udtStyle as well as on the form.
            Select Case udtStyle.LWaist
                Case 2
                    With udtStyleText
                        Select Case .LStyle
                            Case "Classic"
                                chkSkortPanel.Enabled = True
                            Case Else
                                chkSkortPanel.Enabled = False
                                chkSkortPanel.Checked = False
                                udtStyle.SkortPanel = False
                        End Select
                    End With
                Case Else
                    chkSkortPanel.Enabled = False
                    chkSkortPanel.Checked = False
                    udtStyle.SkortPanel = False
            End Select

            Select Case udtStyle.LWaist
                ' Waistlines 2 and 7 call EnableWaistFit(False, 1) and turn closures on. Jeans
                ' here allow front and side-seam drops but not the back drop.
                Case 2, 7
                    EnableWaistFit(False, 1)
                    EnablePantsLowerClosures(True)

                    With udtStyleText
                        Select Case .LStyle
                            Case "Princess", "12 Gore", "Ruched", "Side Panel"
                                cmbFDartPosition.Enabled = True
                                cmbBDartPosition.Enabled = True
                            Case "Jeans"
                                cmbCfDrop.Enabled = True
                                cmbCbDrop.Enabled = False
                                cmbSsDrop.Enabled = True
                            ' No Sideseam on these waistlines allows only leg styles 2 and 4. A
                            ' current 1, 3 or 5 becomes 2 "Tapered", so the selection always
                            ' matches an enabled button.
                            Case "No Sideseam"
                                EnablePantsLegStyle(False)
                                PantLegStyleBtns(2).Enabled = True
                                PantLegStyleBtns(4).Enabled = True
                                Select Case udtStyle.PantLegStyle
                                    Case 1, 3, 5
                                        udtStyle.PantLegStyle = 2
                                        udtStyleText.PantLegStyle = "Tapered"
                                        PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                                End Select
                        End Select
                    End With ' udtStyleText

                    ' The facings combo is only enabled for waistline 7, which the code elsewhere
                    ' labels "Facing".
                    If udtStyle.LWaist = 7 Then cmbFacings.Enabled = True

                ' Waistlines 3 and 6 call EnableWaistFit(True, 3) and turn closures off. They then
                ' remove closure 16 and move it to 0 "No Closure"; no-sideseam pants are forced to
                ' the straight leg.
                Case 3, 6
                    EnableWaistFit(True, 3)
                    EnablePantsLowerClosures(False)

                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True

                    LClosureBtns(16).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 16
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select

                    With udtStyleText
                        If .LStyle = "No Sideseam" Then
                            EnablePantsLegStyle(False)
                            udtStyle.PantLegStyle = 4
                            udtStyleText.PantLegStyle = "Straight"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                        End If
                    End With ' udtStyleText
                ' Waistline 1 "Casing" calls EnableWaistFit(True, 3), turns closures off and
                ' re-enables all three drops. The style Select below then removes individual
                ' closure buttons.
                Case 1

                    EnableWaistFit(True, 3)

                    EnablePantsLowerClosures(False)
                    cmbCfDrop.Enabled = True
                    cmbCbDrop.Enabled = True
                    cmbSsDrop.Enabled = True

                    With udtStyleText
                        Select Case .LStyle
                            Case "No Sideseam"
                                LClosureBtns(6).Enabled = False
                                LClosureBtns(15).Enabled = False
                                Select Case udtStyle.LClosure
                                    Case 6, 15
                                        udtStyle.LClosure = 0
                                        udtStyleText.LClosure = "No Closure"
                                        LClosureBtns(0).Checked = True
                                End Select
                                EnablePantsLegStyle(False)
                                udtStyle.PantLegStyle = 4
                                udtStyleText.PantLegStyle = "Straight"
                                PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                            Case "Tap Shorts", "Running Shorts", "Booty Shorts"
                                LClosureBtns(6).Enabled = False
                                LClosureBtns(15).Enabled = False
                                Select Case udtStyle.LClosure
                                    Case 6, 15
                                        udtStyle.LClosure = 0
                                        udtStyleText.LClosure = "No Closure"
                                        LClosureBtns(0).Checked = True
                                End Select
                            Case "Palazzo"
                                LClosureBtns(15).Enabled = False
                                If udtStyle.LClosure = 15 Then
                                    udtStyle.LClosure = 0
                                    udtStyleText.LClosure = "No Closure"
                                    LClosureBtns(0).Checked = True
                                End If
                            ' For other styles, closure 15 is re-enabled only when the waist fit
                            ' is 3. This matches EnablePantsLowerClosures, which disables 15 for
                            ' every other fit.
                            Case Else
                                If udtStyle.WaistFit = 3 Then LClosureBtns(15).Enabled = True
                        End Select
                    End With ' udtStyleText
                    cmbFDartPosition.Enabled = False
                    cmbBDartPosition.Enabled = False

                ' Waistline 5 zeroes the drop combos, clears wild cut and removes closures 15 and
                ' 16, moving either to 0.
                Case 5
                    EnableWaistFit(False, 1)
                    EnablePantsLowerClosures(True)
                    cmbCfDrop.Enabled = False
                    cmbCbDrop.Enabled = False
                    cmbSsDrop.Enabled = False
                    ResetWaistDropCombos(0, 0, 0)
                    chkWildCut.Enabled = False
                    chkWildCut.Checked = False
                    udtStyle.WildCut = False
                    LClosureBtns(15).Enabled = False
                    LClosureBtns(16).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 15, 16
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select ' udtStyle.LClosure
            End Select ' udtStyle.LWaist

        Catch excError As Exception
            ' Any exception is reported through GeneralError with this method's name. Changes
            ' already made before the failure stay in place.
            Dim sMsg As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sMsg, excError)
        End Try

    End Sub
    ''' <summary>
    ''' Sets waist-fit and waistline availability from the style alone. It runs inside
    ''' ResetPantStyles before the leg and hemline steps, so later steps see the waistline it chose.
    ''' </summary>
    Friend Sub EnablePantWaistlinesByStyle()

        Try

            With udtStyleText
                Select Case .LStyle
                    Case "Sweat Pants", "Dojo Pants", "Side Placket", "Boxers", "Stretch Yoke", "Tap Shorts", "Running Shorts", "Booty Shorts", "Leggings"
                        EnableWaistFit(False, 3)
                    Case "Yoked", "Jeans"
                        EnableWaistFit(False, 1)
                    Case Else
                        ' For styles not listed above, waistline 2 leaves waist fit as it is. Any
                        ' other waistline calls EnableWaistFit(True, 1).
                        Select Case udtStyle.LWaist
                            Case 2
                            Case Else
                                EnableWaistFit(True, 1)
                        End Select ' udtStyle.LWaist
                End Select

                Select Case .LStyle
                    Case "Sweat Pants", "Dojo Pants", "Leggings", "Side Placket", "Stretch Yoke"
                        EnableWaistlines(False)
                    ' EnableWaistlines(False) first disables everything and, outside a load,
                    ' selects 1 "Casing". Jeans then re-enable 2 and 6 and move to 2 "Waistband",
                    ' so a new Jeans style starts on a waistband. A loaded Jeans style keeps
                    ' whatever waistline it had.
                    Case "Jeans"
                        EnableWaistlines(False)
                        WaistBtns(2).Enabled = True
                        WaistBtns(6).Enabled = True
                        If Not gbLoadStyle Then
                            udtStyle.LWaist = 2
                            udtStyleText.LWaistline = "Waistband"
                            WaistBtns(udtStyle.LWaist).Checked = True
                        End If
                    ' Pegged and Yoked force their waistline (2 and 7) even during a load, with
                    ' all waistline buttons disabled.
                    Case "Pegged"
                        EnableWaistlines(False)
                        udtStyle.LWaist = 2
                        udtStyleText.LWaistline = "Waistband"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    Case "Side Panel"
                        EnableWaistlines(True)
                        WaistBtns(7).Enabled = False
                        If udtStyle.LWaist = 7 Then
                            udtStyle.LWaist = 1
                            udtStyleText.LWaistline = "Casing"
                            WaistBtns(udtStyle.LWaist).Checked = True
                        End If
                    Case "Palazzo"
                        EnableWaistlines(True)
                        WaistBtns(5).Enabled = False
                        WaistBtns(7).Enabled = False
                        Select Case udtStyle.LWaist
                            Case 5, 7
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                        End Select
                    Case "No Sideseam"
                        EnableWaistlines(True)
                        WaistBtns(6).Enabled = False
                        WaistBtns(5).Enabled = False
                        Select Case udtStyle.LWaist
                            Case 5, 6
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                        End Select
                    Case "Briefs"
                        EnableWaistlines(True)
                        WaistBtns(5).Enabled = False
                        WaistBtns(7).Enabled = False
                        Select Case udtStyle.LWaist
                            Case 5, 7
                                udtStyle.LWaist = 2
                                udtStyleText.LWaistline = "Waistband"
                                WaistBtns(udtStyle.LWaist).Checked = True
                        End Select
                    Case "Yoked"
                        EnableWaistlines(False)
                        udtStyle.LWaist = 7
                        udtStyleText.LWaistline = "Facing"
                        WaistBtns(udtStyle.LWaist).Checked = True
                    ' Tap Shorts disables waistlines 2, 5 and 7 but does not move a current
                    ' selection off them.
                    Case "Tap Shorts"
                        EnableWaistlines(True)
                        WaistBtns(2).Enabled = False
                        WaistBtns(5).Enabled = False
                        WaistBtns(7).Enabled = False
                    ' Only waistlines 1 and 3 stay available. Outside a load,
                    ' EnableWaistlines(False) has already chosen 1. The inner Select matters
                    ' during a load, where 2, 5, 6 or 7 are moved to 1 and other codes are kept.
                    Case "Running Shorts", "Booty Shorts"
                        EnableWaistlines(False)
                        WaistBtns(1).Enabled = True
                        WaistBtns(3).Enabled = True
                        Select Case udtStyle.LWaist
                            Case 2, 5, 6, 7
                                udtStyle.LWaist = 1
                                udtStyleText.LWaistline = "Casing"
                                WaistBtns(udtStyle.LWaist).Checked = True
                        End Select
                    Case Else
                        EnableWaistlines(True)
                End Select
            End With ' udtStyleText

        Catch excError As Exception
            Dim sMsg As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sMsg, excError)
        End Try

    End Sub

    ''' <summary>
    ''' Sets which leg-style buttons are enabled for the style and, where needed, moves the leg
    ''' style to an enabled one. Outside a load, EnablePantsLegStyle(False) also resets the leg
    ''' style to 1 "Slim Cut", except for the three styles it always forces to "Straight".
    ''' </summary>
    Friend Sub EnablePantLegsByStyle()

        With udtStyleText
            Select Case .LStyle
                Case "Leggings", "Chevron", "Palazzo", "Sweat Pants", "Dojo Pants", "Contoured", "Pegged",
                    "Briefs", "Tap Shorts", "Boyfriend", "No Ss Boyfriend", "Tiered", "Side Placket",
                    "Puzzle", "Running Shorts", "Booty Shorts"
                    EnablePantsLegStyle(False)
                    Exit Sub
                ' Ruched allows every leg style except 5, which falls back to 2 "Tapered".
                Case "Ruched"
                    EnablePantsLegStyle(True)
                    PantLegStyleBtns(5).Enabled = False
                    Select Case udtStyle.PantLegStyle
                        Case 5
                            udtStyle.PantLegStyle = 2
                            udtStyleText.PantLegStyle = "Tapered"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                    Exit Sub
                ' Side Panel re-enables only leg styles 1, 2 and 4. Outside a load,
                ' EnablePantsLegStyle(False) has already chosen 1, so the selection is on an
                ' enabled button.
                Case "Side Panel"
                    EnablePantsLegStyle(False)
                    PantLegStyleBtns(1).Enabled = True
                    PantLegStyleBtns(2).Enabled = True
                    PantLegStyleBtns(4).Enabled = True
                    Exit Sub
                ' No Sideseam decides by waistline. Waistlines 1, 3 and 6 lock to 4 "Straight",
                ' while 2 and 7 allow 2 and 4, moving 1, 3 or 5 to 2. With any other waistline,
                ' all leg buttons stay disabled and the leg style is left as is.
                Case "No Sideseam"
                    EnablePantsLegStyle(False)
                    Select Case udtStyle.LWaist
                        Case 1, 3, 6
                            udtStyle.PantLegStyle = 4
                            udtStyleText.PantLegStyle = "Straight"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                        Case 2, 7
                            PantLegStyleBtns(2).Enabled = True
                            PantLegStyleBtns(4).Enabled = True
                            Select Case udtStyle.PantLegStyle
                                Case 1, 3, 5
                                    udtStyle.PantLegStyle = 2
                                    udtStyleText.PantLegStyle = "Tapered"
                                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                            End Select
                    End Select
                Case Else
                    EnablePantsLegStyle(True)
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Reapplies leg, length and hemline availability for the lower part of a jumpsuit.
    ''' SetPantLegStyleByInseam runs first, so the finished length can rule out leg styles before
    ''' the style-specific cases below.
    ''' </summary>
    Friend Sub SetJumpsuitPantsOptions()

        SetPantLegStyleByInseam()

        With udtStyleText
            Select Case .LStyle
                ' Puzzle always uses length option 5 "Pant", with buttons 1 to 3 disabled. The
                ' length and hem-circumference combos are written from udtSetting after
                ' GetPantLength runs, so they show the values it leaves there, as CInt of stored ×
                ' dUnits.
                Case "Puzzle"
                    EnableLengthOptions(True)
                    EnablePantsLegStyle(False)
                    EnablePantsHemlines(True)
                    PantLengthBtns(1).Enabled = False
                    PantLengthBtns(2).Enabled = False
                    PantLengthBtns(3).Enabled = False
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    GetPantLength()
                    cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                    cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                ' Chevron forces leg style 1 and disables 2 and 4. The length test keeps option 4
                ' or 5 and moves anything else to 5. For example, option 3 becomes 5 and the
                ' length combos are refreshed, while option 4 stays and the combos are left alone.
                Case "Chevron"
                    EnableLengthOptions(True)
                    EnablePantsLegStyle(True)
                    EnablePantsHemlines(True)
                    PantLegStyleBtns(2).Enabled = False
                    PantLegStyleBtns(4).Enabled = False
                    udtStyle.PantLegStyle = 1
                    udtStyleText.PantLegStyle = "Slim Cut"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    PantLengthBtns(1).Enabled = False
                    PantLengthBtns(2).Enabled = False
                    PantLengthBtns(3).Enabled = False
                    If Not udtStyle.PantLenOption = 4 And Not udtStyle.PantLenOption = 5 Then
                        udtStyle.PantLenOption = 5
                        udtStyleText.PantLenOption = "Pant"
                        PantLengthBtns(udtStyle.PantLenOption).Checked = True
                        GetPantLength()
                        cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                        cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                    End If
                ' Tiered uses the same length rule as Chevron, but every leg style and hemline is
                ' disabled and the knee combos are locked.
                Case "Tiered"
                    EnableLengthOptions(True)
                    EnablePantsLegStyle(False)
                    EnablePantsHemlines(False)
                    PantLengthBtns(1).Enabled = False
                    PantLengthBtns(2).Enabled = False
                    PantLengthBtns(3).Enabled = False
                    If Not udtStyle.PantLenOption = 4 And Not udtStyle.PantLenOption = 5 Then
                        udtStyle.PantLenOption = 5
                        udtStyleText.PantLenOption = "Pant"
                        PantLengthBtns(udtStyle.PantLenOption).Checked = True
                        GetPantLength()
                        cmbLength.Text = CInt(udtSetting.PantsFinLength * udtGlobal.dUnits).ToString
                        cmbHemCir.Text = CInt(udtSetting.PantHemCir * udtGlobal.dUnits).ToString
                    End If
                    cmbKneeDepth.Enabled = False
                    cmbKneeWidth.Enabled = False
                Case "Ruched"
                    EnableLengthOptions(True)
                    EnablePantsLegStyle(True)
                    EnablePantsHemlines(False)
                    PantLegStyleBtns(5).Enabled = False
                    Select Case udtStyle.PantLegStyle
                        Case 5
                            udtStyle.PantLegStyle = 2
                            udtStyleText.PantLegStyle = "Tapered"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                ' Booty Shorts and Briefs lose length, leg-style and hemline choices. Outside a
                ' load, each helper resets its own selection to its default.
                Case "Booty Shorts", "Briefs"
                    EnableLengthOptions(False)
                    EnablePantsLegStyle(False)
                    EnablePantsHemlines(False)
                    cmbLength.Enabled = False
                    cmbHemCir.Enabled = False
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
                    cmbHipShape.Enabled = False
                ' Side Panel removes leg styles 3 and 5 and moves either of them to 1 "Slim Cut".
                Case "Side Panel"
                    EnableLengthOptions(True)
                    EnablePantsLegStyle(True)
                    EnablePantsHemlines(True)
                    PantLegStyleBtns(3).Enabled = False
                    PantLegStyleBtns(5).Enabled = False
                    Select Case udtStyle.PantLegStyle
                        Case 3, 5
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                ' Other styles enable length and hemlines and take their leg buttons from
                ' EnablePantLegsByStyle. Outside a load, EnablePantsHemlines(True) still resets
                ' the hemline to 0.
                Case Else
                    EnableLengthOptions(True)
                    EnablePantLegsByStyle()
                    EnablePantsHemlines(True)
            End Select

        End With

    End Sub

    ''' <summary>
    ''' Responds to a change of closure. Closure 15 forces waistline 1 "Casing" and fit 3
    ''' "Unfitted", the only pairing in which EnablePantsLowerClosures keeps 15 available.
    ''' </summary>
    Friend Sub SetPantClosureOptions()

        Select Case udtStyle.LClosure
            Case 15
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Casing"
                WaistBtns(udtStyle.LWaist).Checked = True
                udtStyle.WaistFit = 3
                udtStyleText.WaistFit = "Unfitted"
                WaistFitBtns(3).Checked = True
        End Select

        ' The zipper-type combo is only enabled for closures 1, 2 and 6. Codes 1 and 2 are the
        ' ones captioned "Back Zipper" and "Front Zipper" in this module.
        Select Case udtStyle.LClosure
            Case 1, 2, 6
                cmbZipperType.Enabled = True
            Case Else
                cmbZipperType.Enabled = False
        End Select
    End Sub

    Friend Sub EnablePantsLowerClosures(bEnabled As Boolean)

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

            With udtStyleText
                Select Case .LStyle
                    ' For these styles closure 16 is removed, and a selected 16 becomes 0 "No
                    ' Closure".
                    Case "Tiered", "Puzzle", "Running Shorts", "Stretch Yoke", "Leggings", "Sweat Pants", "Dojo Pants"
                        LClosureBtns(16).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 16
                                udtStyle.LClosure = 0
                                udtStyleText.LClosure = "No Closure"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                            Case Else
                        End Select

                    ' Pegged, and the four side styles below, remove closures 6, 15 and 16. Any of
                    ' those is replaced by 2 "Front Zipper".
                    Case "Pegged"
                        LClosureBtns(16).Enabled = False
                        LClosureBtns(6).Enabled = False
                        LClosureBtns(15).Enabled = False

                        Select Case udtStyle.LClosure
                            Case 6, 15, 16
                                udtStyle.LClosure = 2
                                udtStyleText.LClosure = "Front Zipper"
                                LClosureBtns(2).Checked = True
                        End Select

                    Case "Side Placket", "Side Panel", "No Sideseam", "No Ss Boyfriend"
                        LClosureBtns(16).Enabled = False
                        LClosureBtns(6).Enabled = False
                        LClosureBtns(15).Enabled = False

                        Select Case udtStyle.LClosure
                            Case 6, 15, 16
                                udtStyle.LClosure = 2
                                udtStyleText.LClosure = "Front Zipper"
                                LClosureBtns(2).Checked = True
                        End Select
                    Case "Palazzo"
                        LClosureBtns(16).Enabled = False
                        LClosureBtns(15).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 15, 16
                                udtStyle.LClosure = 2
                                udtStyleText.LClosure = "Front Zipper"
                                LClosureBtns(2).Checked = True
                        End Select
                End Select

                ' Disabling closures outside a load always resets to 0. During a load the loaded
                ' closure is kept, though the waistline passes below can still change it.
                If Not bEnabled And Not gbLoadStyle Then
                    udtStyle.LClosure = 0
                    udtStyleText.LClosure = "No Closure"
                    LClosureBtns(udtStyle.LClosure).Checked = True
                End If

                ' Closure 15 is only allowed with waist fit 3. For any other fit it is removed and
                ' falls back to 0.
                If Not udtStyle.WaistFit = 3 Then
                    LClosureBtns(15).Enabled = False
                    Select Case udtStyle.LClosure
                        Case 15
                            udtStyle.LClosure = 0
                            udtStyleText.LClosure = "No Closure"
                            LClosureBtns(udtStyle.LClosure).Checked = True
                    End Select
                End If

                ' A waistband (2) cannot have closure 0 and moves to 1 "Back Zipper". A casing (1)
                ' with fit 3 is forced to 0 even during a load; with other fits it is pushed off 0
                ' to 1. Waistlines 5 and 7 rule out 0 and 16. All other waistlines only rule out
                ' 16.
                Select Case udtStyle.LWaist
                    Case 2
                        LClosureBtns(0).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 0
                                udtStyle.LClosure = 1
                                udtStyleText.LClosure = "Back Zipper"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                        End Select
                    Case 1
                        Select Case udtStyle.WaistFit
                            Case 3
                                udtStyle.LClosure = 0
                                udtStyleText.LClosure = "No Closure"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                            Case Else
                                LClosureBtns(0).Enabled = False
                                Select Case udtStyle.LClosure
                                    Case 0
                                        udtStyle.LClosure = 1
                                        udtStyleText.LClosure = "Back Zipper"
                                        LClosureBtns(udtStyle.LClosure).Checked = True
                                End Select
                        End Select
                    Case 5, 7
                        LClosureBtns(0).Enabled = False
                        LClosureBtns(16).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 0, 16
                                udtStyle.LClosure = 1
                                udtStyleText.LClosure = "Back Zipper"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                        End Select
                    Case Else
                        LClosureBtns(16).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 16
                                udtStyle.LClosure = 1
                                udtStyleText.LClosure = "Back Zipper"
                                LClosureBtns(udtStyle.LClosure).Checked = True
                        End Select
                End Select

                ' Final pass over the waistline: waistlines 3 and 6 always end with closure 0
                ' here, even while a style is loading; Casing (1) keeps the closure set above.
                ' Every other waistline cannot keep closure 0
                ' and moves to 1. The choices made by the blocks above survive only when this pass
                ' leaves them alone.
                Select Case udtStyle.LWaist
                    Case 1
                    Case 3, 6
                        udtStyle.LClosure = 0
                    Case Else
                        LClosureBtns(0).Enabled = False
                        Select Case udtStyle.LClosure
                            Case 0
                                udtStyle.LClosure = 1
                        End Select
                End Select
            End With ' udtStyleText

            ' The final code may have been changed without a caption update, such as the pass just
            ' above. So the caption is read back from the checked button's Text, keeping
            ' udtStyleText.LClosure equal to what the form shows.
            LClosureBtns(udtStyle.LClosure).Checked = True
            udtStyleText.LClosure = LClosureBtns(udtStyle.LClosure).Text

        Catch excError As Exception
            Dim sMsg As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sMsg, excError)
        End Try

    End Sub

    ''' <summary>
    ''' Only crotch-cut buttons 1 to 3 are switched; button 0 is not touched. Disabling them outside
    ''' a load resets the crotch cut to 1.
    ''' </summary>
    Friend Sub EnablePantsCrotchCut(bEnabled As Boolean)

        CrotchCutBtns(1).Enabled = bEnabled
        CrotchCutBtns(2).Enabled = bEnabled
        CrotchCutBtns(3).Enabled = bEnabled ' new dihedral
        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.CrotchCut = 1 'Slack Cut
            udtStyleText.CrotchCut = "Slack Cut"
            CrotchCutBtns(udtStyle.CrotchCut).Checked = True
        End If

    End Sub
    ''' <summary>
    ''' Switches leg-style buttons 1 to 5 together and always disables the flare combo.
    ''' SetPantHemlinesByLegStyle turns the flare combo back on for leg styles 3 and 5.
    ''' </summary>
    Friend Sub EnablePantsLegStyle(bEnabled As Boolean)

        PantLegStyleBtns(1).Enabled = bEnabled
        PantLegStyleBtns(2).Enabled = bEnabled
        PantLegStyleBtns(4).Enabled = bEnabled
        PantLegStyleBtns(3).Enabled = bEnabled
        PantLegStyleBtns(5).Enabled = bEnabled
        cmbPantFlare.Enabled = False
        With udtStyleText
            Select Case .LStyle
                ' These three styles always get leg style 4, even during a load. They leave before
                ' the Slim Cut reset below, so that reset never applies to them.
                Case "Side Placket", "Sweat Pants", "Dojo Pants"
                    udtStyle.PantLegStyle = 4
                    udtStyleText.PantLegStyle = "Straight"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    Exit Sub
            End Select
        End With
        ' Outside a load, disabling leg styles resets the selection to 1 "Slim Cut". When
        ' enabling, the current selection is kept.
        If Not bEnabled And Not gbLoadStyle Then
            udtStyle.PantLegStyle = 1
            udtStyleText.PantLegStyle = "Slim Cut"
            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Derives hemline, hem-circumference, knee, hip and flare availability from the leg style.
    ''' EnablePantsHemlines resets the hemline to 0 whenever no style is loading. So the hemline
    ''' tests in this method, such as the 10 check and the cuff check, mostly matter while a style
    ''' is loading.
    ''' </summary>
    Friend Sub SetPantHemlinesByLegStyle()

        Try
            EnableLengthOptions(True)

            Select Case udtStyle.PantLegStyle
                Case 4
                    EnablePantsHemlines(True)
                ' Leg styles 1 and 2 allow every hemline except 10. A selected 10 moves to 0, and
                ' its caption is read from button 0's Text instead of being typed in.
                Case 1, 2
                    EnablePantsHemlines(True)
                    PantHemBtns(10).Enabled = False
                    If udtStyle.PantsHemline = 10 Then
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = PantHemBtns(udtStyle.PantsHemline).Text
                        PantHemBtns(udtStyle.PantsHemline).Checked = True
                    End If
                Case 3, 5
                    EnablePantsHemlines(False)
            End Select

            ' Hem circumference is editable for leg styles 1, 2 and 5 and locked for 3 and 4. Any
            ' other code leaves the combo as it was.
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 5
                    cmbHemCir.Enabled = True
                Case 3, 4
                    cmbHemCir.Enabled = False
            End Select

            Select Case udtStyle.PantLegStyle
                Case 1, 3, 5
                    cmbKneeWidth.Enabled = True
                    cmbKneeDepth.Enabled = True
                Case Else
                    cmbKneeWidth.Enabled = False
                    cmbKneeDepth.Enabled = False
            End Select

            ' A straight leg (4) always locks hip depth and shape. For other leg styles, the
            ' listed styles lock them too and the rest enable them.
            If udtStyle.PantLegStyle = 4 Then
                cmbHipDepth.Enabled = False
                cmbHipShape.Enabled = False
            Else
                With udtStyleText
                    Select Case .LStyle
                        Case "Leggings", "No Sideseam", "Boyfriend", "No Ss Boyfriend", "Palazzo", "Pegged", "Wrap Pants", "Side Placket", "Sweat Pants", "Dojo Pants", "Panel", "Work Out"
                            cmbHipDepth.Enabled = False
                            cmbHipShape.Enabled = False
                        Case Else
                            cmbHipDepth.Enabled = True
                            cmbHipShape.Enabled = True
                    End Select
                End With
            End If

            cmbPantFlare.Enabled = False
            If udtStyle.PantLegStyle = 3 Or udtStyle.PantLegStyle = 5 Then

                cmbPantFlare.Enabled = True
            End If

            ' The cuff-width combo is only switched on here, for hemline 5 "Fabric Cuff". It is
            ' not switched off for other hemlines; SetPantsHemlines and EnablePantsHemlines do
            ' that.
            If udtStyle.PantsHemline = 5 Then
                cmbCuffWidth.Enabled = True
            End If

            ' For Princess with leg style 1, 2 or 4, the hemlines are re-enabled without buttons 1
            ' and 5, and either of those is moved to 0 "None".
            Select Case udtStyle.PantLegStyle
                Case 1, 2, 4
                    With udtStyleText
                        If .LStyle = "Princess" Then
                            EnablePantsHemlines(True)
                            PantHemBtns(1).Enabled = False
                            PantHemBtns(5).Enabled = False
                            Select Case udtStyle.PantsHemline

                                Case 1, 5
                                    udtStyle.PantsHemline = 0
                                    udtStyleText.PantsHemline = "None"
                                    PantHemBtns(udtStyle.PantsHemline).Checked = True
                            End Select
                        End If
                    End With ' udtStyleText
            End Select

        Catch excError As Exception
            Dim sMsg As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sMsg, excError)
        End Try

    End Sub

    ''' <summary>
    ''' Enables hemline buttons 0 to 8 and 10; button 9 is not touched. A seated figure overrides
    ''' the argument and disables them. Outside a load, the hemline is always reset to 0 and every
    ''' hem-detail combo and godet button is disabled, whether enabling or disabling.
    ''' </summary>
    Friend Sub EnablePantsHemlines(bEnabled As Boolean)

        Try

            If udtMeas.SeatedFigure Then
                bEnabled = False
            End If

            PantHemBtns(0).Enabled = bEnabled
            PantHemBtns(1).Enabled = bEnabled
            PantHemBtns(2).Enabled = bEnabled
            PantHemBtns(3).Enabled = bEnabled
            PantHemBtns(4).Enabled = bEnabled
            PantHemBtns(5).Enabled = bEnabled
            PantHemBtns(6).Enabled = bEnabled
            PantHemBtns(7).Enabled = bEnabled
            PantHemBtns(8).Enabled = bEnabled
            PantHemBtns(10).Enabled = bEnabled

            With udtStyleText

                Select Case .LStyle
                    ' Boyfriend styles lose hemline 1; a selected 1 becomes 0. For example,
                    ' Boyfriend with hemline 1 ends with hemline 0 and button 0 checked.
                    Case "Boyfriend", "No Ss Boyfriend"
                        PantHemBtns(1).Enabled = False
                        Select Case udtStyle.PantsHemline
                            Case 1
                                udtStyle.PantsHemline = 0
                                udtStyleText.PantsHemline = "None"
                                PantHemBtns(udtStyle.PantsHemline).Checked = True
                        End Select
                    ' Sweat Pants always get hemlines 0, 2, 8 and 10, even when the argument or a
                    ' seated figure disabled them. Every other listed hemline is turned off.
                    Case "Sweat Pants"
                        PantHemBtns(0).Enabled = True
                        PantHemBtns(2).Enabled = True
                        PantHemBtns(8).Enabled = True
                        PantHemBtns(10).Enabled = True

                        PantHemBtns(3).Enabled = False
                        PantHemBtns(1).Enabled = False
                        PantHemBtns(4).Enabled = False
                        PantHemBtns(5).Enabled = False
                        PantHemBtns(7).Enabled = False
                        PantHemBtns(6).Enabled = False

                    Case "Leggings", "No Sideseam", "Side Panel", "Pegged", "Princess", "12 Gore", "Ruched", "Chevron", "Side Placket", "Puzzle"
                        PantHemBtns(1).Enabled = False
                        PantHemBtns(5).Enabled = False
                        PantHemBtns(10).Enabled = False
                        Select Case udtStyle.PantsHemline
                            Case 1, 5, 10
                                udtStyle.PantsHemline = 0
                                udtStyleText.PantsHemline = "None"
                                PantHemBtns(udtStyle.PantsHemline).Checked = True
                        End Select
                    ' Palazzo keeps only hemlines 0, 3 and 6 enabled, and also 10 when enabling.
                    ' The hemline is forced to 0 even during a load.
                    Case "Palazzo"
                        PantHemBtns(1).Enabled = False
                        PantHemBtns(2).Enabled = False
                        PantHemBtns(10).Enabled = False
                        PantHemBtns(4).Enabled = False
                        PantHemBtns(5).Enabled = False
                        PantHemBtns(7).Enabled = False
                        PantHemBtns(8).Enabled = False
                        udtStyle.PantsHemline = 0
                        udtStyleText.PantsHemline = "None"
                        PantHemBtns(udtStyle.PantsHemline).Checked = True
                End Select

                If Not gbLoadStyle Then
                    udtStyle.PantsHemline = 0
                    udtStyleText.PantsHemline = "None"
                    PantHemBtns(udtStyle.PantsHemline).Checked = True
                    cmbGodetWidth.Enabled = False
                    cmbGodetHeight.Enabled = False
                    cmbRuffleWidth.Enabled = False
                    cmbCuffWidth.Enabled = False
                    cmbRuffleGathers.Enabled = False
                    GodetStyleBtns(1).Enabled = False
                    GodetStyleBtns(2).Enabled = False
                    GodetStyleBtns(3).Enabled = False
                End If
            End With ' udtStyle

        Catch excError As Exception
            Dim sMsg As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sMsg, excError)
        End Try

    End Sub

    ''' <summary>
    ''' Switches waistline buttons 1 to 7 together; button 0, if any, is never touched. Disabling
    ''' outside a load selects 1 "Casing"; enabling never changes the selection.
    ''' </summary>
    Friend Sub EnableWaistlines(bEnabled As Boolean)

        WaistBtns(2).Enabled = bEnabled
        WaistBtns(1).Enabled = bEnabled
        WaistBtns(5).Enabled = bEnabled
        WaistBtns(4).Enabled = bEnabled
        WaistBtns(6).Enabled = bEnabled
        WaistBtns(3).Enabled = bEnabled
        WaistBtns(7).Enabled = bEnabled

        If Not gbLoadStyle And Not bEnabled Then
            udtStyle.LWaist = 1
            udtStyleText.LWaistline = "Casing"
            WaistBtns(udtStyle.LWaist).Checked = True
        End If

    End Sub

    ''' <summary>
    ''' Limits leg styles and the stirrup hemline by finished length. Example: KneeDepth 24 and
    ''' gdCrotchDepth 10 give a limit of 19. A finished length of 19 disables leg styles 1 and 3 and
    ''' moves either to 2 "Tapered"; 19.5 does not.
    ''' </summary>
    Friend Sub SetPantLegStyleByInseam()

        If udtSetting.PantsFinLength <= (udtSetting.KneeDepth - gdCrotchDepth + 5) Then
            PantLegStyleBtns(1).Enabled = False
            PantLegStyleBtns(3).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 1, 3
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
        Else
            ' Above the limit, leg styles 1 and 3 are re-enabled except for the listed styles. For
            ' those, the buttons keep whatever state earlier calls left them in.
            With udtStyleText
                Select Case .LStyle
                    Case "Palazzo", "Leggings", "Sweat Pants", "Dojo Pants", "Contoured", "Pegged", "Briefs", "Tap Shorts", "Side Panel", "Boyfriend", "No Ss Boyfriend", "Tiered", "Running Shorts", "Puzzle", "Booty Shorts", "Chevron"
                    Case Else
                        PantLegStyleBtns(1).Enabled = True
                        PantLegStyleBtns(3).Enabled = True
                End Select
            End With
        End If

        ' The second limit is strict. With giInseam 30, a length of 27 passes, while 26.9 disables
        ' leg style 5 (moved to 2) and hemline button 1. A selected Stirrups hemline is then
        ' cleared; it is matched by caption, not by code.
        If udtSetting.PantsFinLength < giInseam - 3 Then
            PantLegStyleBtns(5).Enabled = False
            Select Case udtStyle.PantLegStyle
                Case 5
                    udtStyle.PantLegStyle = 2
                    udtStyleText.PantLegStyle = "Tapered"
                    PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
            End Select
            PantHemBtns(1).Enabled = False

            'Added to prevent 3/6 month Size 16 Pant with Stirrups
            If udtStyleText.PantsHemline = "Stirrups" Then
                udtStyle.PantsHemline = 0
                udtStyleText.PantsHemline = "None"
                PantHemBtns(udtStyle.PantsHemline).Checked = True
            End If

        Else
            ' When the length passes, hemline button 1 is re-enabled only for leg styles 1 and 2
            ' on a figure that is not seated. Leg style 5 is always re-enabled.
            Select Case udtStyle.PantLegStyle
                Case 1, 2
                    If Not udtMeas.SeatedFigure Then
                        PantHemBtns(1).Enabled = True
                    End If
            End Select
            PantLegStyleBtns(5).Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Reads the length combo into the stored finished length, then rebuilds the hem options. Two
    ''' CInt calls give an integer: text "75" with dUnits 2.5 stores 30. Text that is not numeric
    ''' makes CInt throw, and with no handler here the exception reaches the caller.
    ''' </summary>
    Friend Sub SetPantHemTreatmentOptions()

        udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
        SetPantsHemlines()

    End Sub

    ''' <summary>
    ''' Follows the skort-panel flag. With the panel, hemlines are disabled. Without it, hemlines
    ''' are enabled, which resets the hemline to 0 outside a load. Classic also gets all waistlines
    ''' back, and the wrap shape always returns to 1 "Straight".
    ''' </summary>
    Friend Sub SetSkortOptions()

        EnableSkirtWrapShape(udtStyle.SkortPanel)
        If Not udtStyle.SkortPanel Then
            EnablePantsHemlines(True)
            Select Case udtStyleText.LStyle
                Case "Classic"
                    EnableWaistlines(True)
            End Select
            udtStyle.SkirtWrapShape = 1
            udtStyleText.SkirtWrapShape = "Straight"
            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
        Else
            EnablePantsHemlines(False)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds hem-detail controls for the current hemline. It first stores the length, just as
    ''' SetPantHemTreatmentOptions does, then disables every detail combo and godet button and
    ''' enables hem circumference. Each case re-enables only the controls its hemline uses, so
    ''' hemline 0 and codes not listed end with all details off.
    ''' </summary>
    Friend Sub SetPantsHemlines()

        Try
            udtSetting.PantsFinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
            cmbGodetWidth.Enabled = False
            cmbGodetHeight.Enabled = False
            cmbRuffleWidth.Enabled = False
            cmbCuffWidth.Enabled = False
            cmbRuffleGathers.Enabled = False
            cmbHemCir.Enabled = True
            GodetStyleBtns(1).Enabled = False
            GodetStyleBtns(2).Enabled = False
            GodetStyleBtns(3).Enabled = False

            Select Case udtStyle.PantsHemline
                ' Stirrups force length option 5 "Pant" and change leg styles 3, 4 or 5 to 1 "Slim
                ' Cut". SetPantLengthOptions then runs with those values, and hem circumference is
                ' locked afterwards.
                Case 1 ' Stirrups
                    udtStyle.PantLenOption = 5
                    udtStyleText.PantLenOption = "Pant"
                    PantLengthBtns(udtStyle.PantLenOption).Checked = True
                    Select Case udtStyle.PantLegStyle
                        Case 3, 4, 5
                            udtStyle.PantLegStyle = 1
                            udtStyleText.PantLegStyle = "Slim Cut"
                            PantLegStyleBtns(udtStyle.PantLegStyle).Checked = True
                    End Select
                    SetPantLengthOptions()
                    cmbHemCir.Enabled = False
                ' A stored width of 0 counts as unset and is replaced by a default before display:
                ' cuff 1, godet height 5 and width 3, ruffle 5. A non-zero value is shown as
                ' stored × dUnits rounded to RoundUnits decimals.
                Case 10, 2 ' Convertible, Cuff Hemline
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then udtSetting.PantCuffWidth = 1
                    cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case 3
                    GodetStyleBtns(1).Enabled = True
                    GodetStyleBtns(2).Enabled = True
                    GodetStyleBtns(3).Enabled = True
                    cmbGodetWidth.Enabled = True
                    cmbGodetHeight.Enabled = True
                    If udtSetting.GodetHeight = 0 Then udtSetting.GodetHeight = 5
                    If udtSetting.GodetWidth = 0 Then udtSetting.GodetWidth = 3
                    cmbGodetHeight.Text = Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    cmbGodetWidth.Text = Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

                Case 4 'Ruffle Same Fabric
                    cmbRuffleWidth.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then udtSetting.RuffleWidth = 5
                    cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                Case 5 'Fabric Cuff
                    cmbCuffWidth.Enabled = True
                    If udtSetting.PantCuffWidth = 0 Then udtSetting.PantCuffWidth = 1
                    cmbCuffWidth.Text = Math.Round(udtSetting.PantCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                ' Ruffle Contrast only rewrites the width text when it had to default the width.
                ' Otherwise the combo keeps its current text.
                Case 6 'Ruffle Contrast
                    cmbRuffleWidth.Enabled = True
                    cmbRuffleGathers.Enabled = True
                    If udtSetting.RuffleWidth = 0 Then
                        udtSetting.RuffleWidth = 5
                        cmbRuffleWidth.Text = Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                ' Hemlines 7 and 8 only enable the ruffle width. There is no default width and no
                ' text update.
                Case 7, 8
                    cmbRuffleWidth.Enabled = True
            End Select

        Catch excError As Exception
            Dim sMsg As String = MethodBase.GetCurrentMethod.Name
            GeneralError(sMsg, excError)
        End Try

    End Sub

#End Region ' Enable Pant Style Categories

#Region " Enable Style Options "

    ''' <summary>
    ''' Limits the pants-style buttons on the jumpsuit tab. A top length of 0 (marked as a dress)
    ''' with more than 7 front darts or any back darts disables every style button. It then forces
    ''' style 1 "Classic".
    ''' </summary>
    Friend Sub EnableJumpsuitPantsTab()

        If udtStyle.ULength = 0 Then 'Dress
            If udtStyle.FDarts > 7 Or udtStyle.BDarts > 0 Then
                For i As Integer = 1 To PantStyleBtns.Count - 1
                    If PantStyleBtns(i) IsNot Nothing Then
                        PantStyleBtns(i).Enabled = False
                    End If
                Next
                udtStyle.LStyle = 1 ' Classic
                udtStyleText.LStyle = "Classic"
                PantStyleBtns(udtStyle.LStyle).Checked = True
                Exit Sub
            End If
        Else
            For i As Integer = 1 To PantStyleBtns.Count - 1
                If PantStyleBtns(i) IsNot Nothing Then
                    PantStyleBtns(i).Enabled = True
                End If
            Next
            Exit Sub
        End If

        ' A dress with few darts gets styles 1 to 7 and loses 8 to 11. Buttons above 11 are not
        ' changed, and the current style is not moved off a disabled button.
        For i As Integer = 1 To 7
            PantStyleBtns(i).Enabled = True
        Next
        PantStyleBtns(8).Enabled = False
        PantStyleBtns(9).Enabled = False
        PantStyleBtns(10).Enabled = False
        PantStyleBtns(11).Enabled = False

    End Sub
    ''' <summary>
    ''' Puts the pants panel into its baseline state before the style-specific steps narrow it. A
    ''' crotch cut of 0 counts as unset and becomes 1. Outside a load, the drops, side-seam move and
    ''' hem move return to udtDefault values, and the side-seam and hem-move combos always show the
    ''' stored values.
    ''' </summary>
    Friend Sub EnablePantStyleSettings()

        If udtStyle.CrotchCut = 0 Then udtStyle.CrotchCut = 1
        cmbCfDrop.Enabled = True
        cmbCbDrop.Enabled = True
        cmbSsDrop.Enabled = True

        If Not gbLoadStyle Then ResetWaistDropCombos(udtDefault.CfDrop, udtDefault.CbDrop, udtDefault.SsDrop)

        cmbSsMove.Enabled = True
        If Not gbLoadStyle Then
            udtSetting.SSMove = udtDefault.SSMove
        End If
        cmbSsMove.Text = Math.Round(udtSetting.SSMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        cmbPantHemMove.Enabled = True
        If Not gbLoadStyle Then
            udtSetting.PantHemMove = udtDefault.PantHemMove
        End If
        cmbPantHemMove.Text = Math.Round(udtSetting.PantHemMove * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString

        ' The skort panel always starts off here. SetPantWaistlineOptions or
        ' SetPantsWaistFitOptions may offer it again.
        chkSkortPanel.Enabled = False
        chkSkortPanel.Checked = False
        udtStyle.SkortPanel = False

        chkWildCut.Enabled = True

        cmbHemWidth.Enabled = True
        cmbFacings.Enabled = False
        cmbWaistEase.Enabled = True
        cmbHipEase.Enabled = True
        cmbCrotchEase.Enabled = True
        cmbLowWaist.Enabled = True
        cmbHipDepth.Enabled = True
        cmbHipShape.Enabled = True
        cmbFCrotchExt.Enabled = True
        cmbBCrotchExt.Enabled = True
        cmbLength.Enabled = True
        cmbHemCir.Enabled = True
        cmbKneeDepth.Enabled = True
        cmbKneeWidth.Enabled = True
        cmbFLDartLength.Enabled = True
        cmbBLDartLength.Enabled = True

        ' Detail combos that only some leg styles, hemlines or styles use start disabled. The
        ' later steps turn them on where they apply.
        cmbPantFlare.Enabled = False
        cmbCuffWidth.Enabled = False
        cmbRuffleWidth.Enabled = False
        cmbGodetHeight.Enabled = False
        cmbGodetWidth.Enabled = False
        cmbPanelWidth.Enabled = False
        cmbPleatWidth.Enabled = False
        cmbLYokeDepth.Enabled = False

    End Sub

#End Region ' Enable Style Options

End Module
