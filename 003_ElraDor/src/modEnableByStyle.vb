' Decides which garment-option controls on the form are usable for the current style, and changes
' any dependent choice that is no longer allowed. The inputs are the style names in udtStyleText
' (UStyle, LStyle), the numeric codes in udtStyle, and giGarmentType. Each sub usually makes a
' broad call into AllFormSettings first, then runs later Select blocks that disable single buttons
' or checkboxes and move the stored value back to an allowed code, with the Checked state of the
' matching button set to agree. Several subs read fields that other subs here rewrite
' (HemlineSweep, HemShape, HemlineTreatment, TrainStyle), so the order in which a caller runs them
' changes the result. Every sub catches its own exceptions and passes them to GeneralError under
' the running method's name.
Option Explicit On
Option Strict On

Imports DevExpress.XtraEditors

Module modEnableByStyle
    ''' <summary>
    ''' Sets udtStyle.ArmholeType and the arm and shoulder controls from UStyle. Values guarded by
    ''' gbLoadStyle are only rewritten when that flag is False, so settings already loaded with a
    ''' style survive. The Strapped, Ballet, Dolman, Raglan, Kimono, Shoulder Drape, Infinity, Yoga
    ''' Top, Sundress, Halter and Bandeau branches zero their shoulder fields whatever gbLoadStyle
    ''' holds. A UStyle that matches no case changes nothing here.
    ''' </summary>
    Friend Sub EnableArmShapeByStyle()
        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Ballerina", "Wrap Dress", "One Shoulder", "Peplum", "Twist", "Criss Cross", "Puzzle",
                     "Shoulder Cut Out", "Deco", "Ribbing Inset", "Scarf Wrap"
                    ' The whole arm-shape group is enabled for these styles. When gbLoadStyle is
                    ' False, ShoulderLength is also put back to udtDefault.ShoulderLength.
                    Call AllFormSettings.EnableArmShape(True)
                    If gbLoadStyle = False Then
                        udtStyle.ArmholeType = 1
                        udtSetting.ShoulderLength = udtDefault.ShoulderLength
                        ' Combo text is the stored value times udtGlobal.dUnits, rounded to
                        ' udtGlobal.RoundUnits places. For example, a stored 1.5 with dUnits 2.54
                        ' and RoundUnits 1 gives 3.81, which is shown as "3.8".
                        cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Strapped"
                    ' ArmholeType is set before the group is disabled and without checking
                    ' gbLoadStyle. Each shoulder field is zeroed in both udtSetting and its combo
                    ' text so the stored value and the display match. cmbArmhole is only disabled;
                    ' its value is left unchanged.
                    udtStyle.ArmholeType = 1
                    Call AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Tee Shirt", "Side Placket"
                    udtStyle.ArmholeType = 2
                    Call AllFormSettings.EnableArmShape(False)
                    If gbLoadStyle = False Then
                        ' Only a zero or negative length is raised to 1, and a positive length is
                        ' kept. For example, the -1 left by the Sleeveless or Tank branch becomes
                        ' 1 on switching to Tee Shirt.
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
                Case "Sweatshirt"
                    udtStyle.ArmholeType = 3
                    Call AllFormSettings.EnableArmShape(False)
                    If gbLoadStyle = False Then
                        If udtSetting.ShoulderLength <= 0 Then
                            udtSetting.ShoulderLength = 1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
                    ' Sweatshirt is the only branch that also forces ArmDropSetting, to 1, and
                    ' shows it in cmbArmhole with the same unit scaling as the shoulder length.
                    If gbLoadStyle = False Then
                        udtSetting.ArmDropSetting = 1
                        cmbArmhole.Text = System.Math.Round(udtSetting.ArmDropSetting * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                    End If
                Case "Sleeveless"
                    ' Sleeveless also fixes the sleeve choice, setting code 1 and text "Facing".
                    ' Tank sets the same ArmholeType but leaves the sleeve alone.
                    udtStyle.ArmholeType = 4
                    udtStyle.SleeveStyle = 1
                    udtStyleText.SleeveStyle = "Facing"
                    Call AllFormSettings.EnableArmShape(True)
                    If gbLoadStyle = False Then
                        ' The opposite of the Tee Shirt rule: any length of 0 or more becomes -1,
                        ' and a negative length is kept. For example, 0 becomes -1 and the combo
                        ' shows -1 times dUnits, rounded.
                        If udtSetting.ShoulderLength >= 0 Then
                            udtSetting.ShoulderLength = -1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
                Case "Tank"
                    udtStyle.ArmholeType = 4
                    Call AllFormSettings.EnableArmShape(True)
                    If gbLoadStyle = False Then
                        If udtSetting.ShoulderLength >= 0 Then
                            udtSetting.ShoulderLength = -1
                            cmbShoulderLength.Text = System.Math.Round(udtSetting.ShoulderLength * udtGlobal.dUnits, udtGlobal.RoundUnits).ToString
                        End If
                    End If
                Case "Ballet"
                    ' Ballet clears both ArmholeType and SleeveStyle to 0 and zeros all three
                    ' shoulder fields. Unlike Strapped, it leaves cmbArmhole as the group call set
                    ' it.
                    udtStyle.ArmholeType = 0
                    udtStyle.SleeveStyle = 0
                    Call AllFormSettings.EnableArmShape(False)
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Dolman"
                    ' Dolman, Raglan and Kimono are the only branches that also zero and disable
                    ' SideArmPoint and SideWaistPoint, in addition to the three shoulder fields.
                    ' Each of them also writes matching sleeve code and text.
                    udtStyle.ArmholeType = 7
                    udtStyle.SleeveStyle = 22
                    udtStyleText.SleeveStyle = "Dolman"
                    Call AllFormSettings.EnableArmShape(False)
                    cmbSideArmPoint.Enabled = False
                    udtSetting.SideArmPoint = 0
                    cmbSideArmPoint.Text = "0"
                    cmbSideWaistPoint.Enabled = False
                    udtSetting.SideWaistPoint = 0
                    cmbSideWaistPoint.Text = "0"
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Raglan", "Warm Up"
                    ' Both Raglan and Warm Up also set RaglanStyle to "One Piece". No other branch
                    ' writes that field.
                    udtStyle.ArmholeType = 6
                    udtStyle.SleeveStyle = 21
                    udtStyleText.SleeveStyle = "Raglan"
                    udtStyleText.RaglanStyle = "One Piece"
                    Call AllFormSettings.EnableArmShape(False)
                    cmbSideArmPoint.Enabled = False
                    udtSetting.SideArmPoint = 0
                    cmbSideArmPoint.Text = "0"
                    cmbSideWaistPoint.Enabled = False
                    udtSetting.SideWaistPoint = 0
                    cmbSideWaistPoint.Text = "0"
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Kimono"
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 23
                    udtStyleText.SleeveStyle = "Kimono"
                    Call AllFormSettings.EnableArmShape(False)
                    cmbSideArmPoint.Enabled = False
                    udtSetting.SideArmPoint = 0
                    cmbSideArmPoint.Text = "0"
                    cmbSideWaistPoint.Enabled = False
                    udtSetting.SideWaistPoint = 0
                    cmbSideWaistPoint.Text = "0"
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Shoulder Drape"
                    ' Uses the same ArmholeType and SleeveStyle codes as Kimono but does not write
                    ' udtStyleText.SleeveStyle or touch the side points. It disables cmbArmhole
                    ' instead.
                    udtStyle.ArmholeType = 8
                    udtStyle.SleeveStyle = 23
                    Call AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Infinity", "Yoga Top"
                    ' Infinity and Yoga Top also disable cmbArmhole. Sundress, Halter and Bandeau
                    ' below do the same zeroing but leave cmbArmhole to the group call.
                    udtStyle.ArmholeType = 0
                    Call AllFormSettings.EnableArmShape(False)
                    cmbArmhole.Enabled = False
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
                Case "Sundress", "Halter", "Bandeau"
                    udtStyle.ArmholeType = 0
                    Call AllFormSettings.EnableArmShape(False)
                    cmbShoulderHeight.Enabled = False
                    udtSetting.ShoulderHeight = 0
                    cmbShoulderHeight.Text = "0"
                    cmbShoulderLength.Enabled = False
                    udtSetting.ShoulderLength = 0
                    cmbShoulderLength.Text = "0"
                    cmbShoulderPoint.Enabled = False
                    udtSetting.ShoulderPoint = 0
                    cmbShoulderPoint.Text = "0"
            End Select
            ' Cleared after every pass that raises no exception, including when no case matched.
            ' It stays set if an exception jumps to the Catch block.
            gbResetShoulderLength = False
        Catch ex As Exception
            ' Passes the running method's name to GeneralError so the report names this sub. Every
            ' sub in the module ends with this same Catch.
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the lower-body waist-fit state from LStyle. Named styles get fixed arguments. Any
    ''' other style falls back on the numeric udtStyle.LWaist: codes 2, 5 and 7 give (True, 1), and
    ''' every other code gives (True, 3).
    ''' </summary>
    Friend Sub EnableSkirtWaistFitByStyle()
        Try
            Select Case udtStyleText.LStyle
                Case "Stretch Yoke", "Gathered"
                    Call AllFormSettings.EnableWaistFit(False, 3)
                Case "Sarong", "Slash Waist", "Pegged", "Circle", "Handkerchief"
                    Call AllFormSettings.EnableWaistFit(False, 1)
                Case "Shirred", "Contoured"
                    Call AllFormSettings.EnableWaistFit(True, 1)
                    ' The group is enabled first and then button 3 is disabled on its own.
                    ' Reversing the order would let the group call turn button 3 back on.
                    WaistFitBtns(3).Enabled = False
                Case Else
                    Select Case udtStyle.LWaist
                        Case 2, 5, 7
                            Call AllFormSettings.EnableWaistFit(True, 1)
                        Case Else
                            Call AllFormSettings.EnableWaistFit(True, 3)
                    End Select
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the upper-body waist-fit state from UStyle. The fallback passes the current
    ''' udtStyle.WaistFit, while Shoulder Cut Out passes udtDefault.WaistFit instead.
    ''' </summary>
    Friend Sub EnableWaistFitByStyle()
        Try
            Select Case udtStyleText.UStyle
                Case "Sweatshirt", "Side Placket", "Infinity"
                    Call AllFormSettings.EnableWaistFit(False, 3)
                Case "Shoulder Cut Out"
                    ' For a dress, Shoulder Cut Out keeps waist fit only when ULength is 4, and
                    ' every other length disables it with 1. For any other garment type it stays
                    ' enabled.
                    Select Case giGarmentType
                        Case gtDress
                            Select Case udtStyle.ULength
                                Case 4
                                    Call AllFormSettings.EnableWaistFit(True, udtDefault.WaistFit)
                                Case Else
                                    Call AllFormSettings.EnableWaistFit(False, 1)
                            End Select
                        Case Else
                            Call AllFormSettings.EnableWaistFit(True, udtDefault.WaistFit)
                    End Select
                Case "Yoga Top", "Peplum", "Warm Up", "Ribbing Inset"
                    Call AllFormSettings.EnableWaistFit(False, 1)
                Case Else
                    Call AllFormSettings.EnableWaistFit(True, udtStyle.WaistFit)
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works out hem-shape availability in stages. The first block enables or disables the group
    ''' from garment type and style. Every later block only disables buttons or the group, or resets
    ''' HemShape to 1 "Straight", so a later rule can't be undone by an earlier one. When
    ''' HemlineSweep is 2, the fallback branches don't call EnableHemShape at all, and the buttons
    ''' keep whatever state they had before.
    ''' </summary>
    Friend Sub EnableHemShapeByStyle()
        Try
            Select Case giGarmentType
                Case gtDress, gtSkirt
                    Select Case udtStyleText.LStyle
                        Case "Cabana", "Ruched", "Shirred", "Asymmetrical", "Puzzle", "Side Panel", "Circle", "Handkerchief", "Tiered", "Inset Hem", "Flounced",
                "Sarong", "Chevron", "Eight Panel", "Scarf Hem", "Wrap", "Slash Waist", "Contoured"
                            Call AllFormSettings.EnableHemShape(False)
                        Case "Pegged"
                            Call AllFormSettings.EnableHemShape(True)
                            ' Pegged and Yoked enable the group and then disable button 8. The
                            ' group call has to come first or it would re-enable that button.
                            HemShapeBtns(8).Enabled = False
                        Case "Yoked"
                            Call AllFormSettings.EnableHemShape(True)
                            HemShapeBtns(8).Enabled = False
                            ' For a Yoked style, an LYoke of 3 also rules out button 6.
                            If udtStyle.LYoke = 3 Then
                                HemShapeBtns(6).Enabled = False
                            End If
                        Case Else
                            If udtStyle.HemlineSweep <> 2 Then
                                Call AllFormSettings.EnableHemShape(True)
                            End If
                    End Select
                    Select Case udtStyleText.LStyle
                        ' Gored isn't in the first list, so it falls to the fallback there and
                        ' then loses button 6 here.
                        Case "Gored"
                            HemShapeBtns(6).Enabled = False
                    End Select
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress", "Scarf Wrap", "Sweatshirt", "Infinity", "Yoga Top", "Peplum", "Puzzle", "Ribbing Inset", "Deco"
                            Call AllFormSettings.EnableHemShape(False)
                        Case Else
                            If udtStyle.HemlineSweep <> 2 Then
                                Call AllFormSettings.EnableHemShape(True)
                            End If
                    End Select
                    Select Case udtStyleText.UStyle
                        Case "Side Placket"
                            ' Side Placket tops lose button 2 after the group decision above.
                            HemShapeBtns(2).Enabled = False
                    End Select
            End Select
            Select Case giGarmentType
                Case gtTop
                    Select Case udtStyle.BClosure
                        ' For tops with BClosure 3 or 4, button 7 is disabled and the shape is
                        ' reset to 1. HemShapeBtns is indexed by the HemShape code itself, so
                        ' index 1 is the "Straight" button that gets checked.
                        Case 3, 4
                            HemShapeBtns(7).Enabled = False
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
            End Select
            Select Case udtStyle.FNeckline
                ' FNeckline 13 disables buttons 3 and 4 and moves shapes 3, 4 and 11 to 1. For
                ' example, a HemShape of 11 becomes 1 with button 1 checked.
                Case 13
                    HemShapeBtns(4).Enabled = False
                    HemShapeBtns(3).Enabled = False
                    Select Case udtStyle.HemShape
                        Case 3, 4, 11
                            udtStyle.HemShape = 1
                            udtStyleText.HemShape = "Straight"
                            HemShapeBtns(udtStyle.HemShape).Checked = True
                    End Select
                ' These three neckline codes disable the whole group but leave HemShape unchanged.
                Case 29, 30, 43
                    Call AllFormSettings.EnableHemShape(False)
            End Select
            Select Case udtStyle.FDarts
                Case 13
                    Call AllFormSettings.EnableHemShape(False)
            End Select
            Select Case udtStyle.BDarts
                Case 4
                    Call AllFormSettings.EnableHemShape(False)
            End Select
            Select Case udtStyleText.UStyle
                Case "Wrap Dress"
                    Select Case giGarmentType
                        Case gtDress
                            ' For a dress with UStyle "Wrap Dress", sweep button 3 is disabled and
                            ' a sweep of 3 becomes 1 "Straight" before the hem-shape group is
                            ' disabled.
                            HemSweepBtns(3).Enabled = False
                            Select Case udtStyle.HemlineSweep
                                Case 3
                                    udtStyle.HemlineSweep = 1
                                    udtStyleText.HemlineSweep = "Straight"
                                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End Select
                            Call AllFormSettings.EnableHemShape(False)
                    End Select
            End Select
            Select Case udtStyle.HemlineTreatment
                ' Any HemlineTreatment above 0 disables hem shape. EnableHemlineTreatmentByStyle
                ' in turn disables treatment when HemShape is above 1, so each reads the other's
                ' result.
                Case Is > 0
                    Call AllFormSettings.EnableHemShape(False)
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Sets hemline-sweep availability. Wherever sweep is disabled, HemlineSweep is forced to 1
    ''' "Straight" except for FDarts 11, and the hip ease and depth combos are switched with it.
    ''' Other garment types than dress, skirt and top are left untouched.
    ''' </summary>
    Friend Sub EnableHemSweepByStyle()
        Try
            Select Case giGarmentType
                Case gtDress, gtSkirt
                    Select Case udtStyleText.LStyle
                        Case "Gathered", "Side Panel", "Pegged", "Circle", "Handkerchief", "Tiered", "Inset Hem", "Flounced", "Sarong",
                "Chevron", "Eight Panel", "Slash Waist", "Contoured", "Cabana", "Ruched", "Shirred", "Asymmetrical", "Puzzle", "Scarf Hem"
                            ' For these lower styles the sweep is fixed at 1. The hip ease and
                            ' depth combos are disabled along with it.
                            Call AllFormSettings.EnableHemlineSweep(False)
                            udtStyle.HemlineSweep = 1
                            udtStyleText.HemlineSweep = "Straight"
                            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            cmbHipEase.Enabled = False
                            cmbHipDepth.Enabled = False
                        Case Else
                            Call AllFormSettings.EnableHemlineSweep(True)
                            ' Even when the lower style allows sweep, a "Wrap Dress" upper still
                            ' loses button 3. A sweep of 3 falls back to 1.
                            If udtStyleText.UStyle = "Wrap Dress" Then
                                HemSweepBtns(3).Enabled = False
                                If udtStyle.HemlineSweep = 3 Then
                                    udtStyle.HemlineSweep = 1
                                    udtStyleText.HemlineSweep = "Straight"
                                    HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                                End If
                            End If
                    End Select
                Case gtTop
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress"
                            Call AllFormSettings.EnableHemlineSweep(True)
                            HemSweepBtns(3).Enabled = False
                            If udtStyle.HemlineSweep = 3 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                        Case "Scarf Wrap", "Side Placket", "Sweatshirt", "Infinity", "Yoga Top", "Ribbing Inset", "Puzzle", "Deco"
                            Call AllFormSettings.EnableHemlineSweep(False)
                            cmbHipEase.Enabled = False
                            cmbHipDepth.Enabled = False
                            udtStyle.HemlineSweep = 1
                            udtStyleText.HemlineSweep = "Straight"
                            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                        ' Peplum fixes the sweep at 1 like the styles above but keeps the hip ease
                        ' and depth combos usable.
                        Case "Peplum"
                            Call AllFormSettings.EnableHemlineSweep(False)
                            cmbHipEase.Enabled = True
                            cmbHipDepth.Enabled = True
                            udtStyle.HemlineSweep = 1
                            udtStyleText.HemlineSweep = "Straight"
                            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                        Case Else
                            cmbHipEase.Enabled = True
                            cmbHipDepth.Enabled = True
                            Call AllFormSettings.EnableHemlineSweep(True)
                    End Select
                    ' Runs after the UStyle rules for tops, so the dart code wins. For example, a
                    ' Classic top with FDarts 11 is enabled by the fallback above and is then
                    ' disabled here with sweep 2 "Flared" checked and the hip combos disabled.
                    Select Case udtStyle.FDarts
                        Case 1, 3, 10
                            Call AllFormSettings.EnableHemlineSweep(False)
                            cmbHipEase.Enabled = True
                            cmbHipDepth.Enabled = True
                            udtStyle.HemlineSweep = 1
                            udtStyleText.HemlineSweep = "Straight"
                            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                        Case 11
                            Call AllFormSettings.EnableHemlineSweep(False)
                            cmbHipEase.Enabled = False
                            cmbHipDepth.Enabled = False
                            udtStyle.HemlineSweep = 2
                            udtStyleText.HemlineSweep = "Flared"
                            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    End Select
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets hemline-treatment availability. Disabling through a style list or FNeckline 29 also
    ''' resets HemlineTreatment to 0 "None" and checks HemBtns(0), so the stored code and the
    ''' checked button match.
    ''' </summary>
    Friend Sub EnableHemlineTreatmentByStyle()
        Try
            Select Case giGarmentType
                Case gtDress, gtSkirt
                    Select Case udtStyleText.LStyle
                        Case "Circle", "Handkerchief", "Tiered", "Inset Hem", "Flounced", "Sarong",
                "Chevron", "Eight Panel", "Wrap", "Draped", "Slash Waist", "Asymmetrical", "Cabana", "Puzzle"
                            Call AllFormSettings.EnableHemTreatment(False)
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        Case "Gathered"
                            ' Gathered keeps only buttons 0 and 1. A treatment of 1 is kept and
                            ' any other value becomes 0; for example, 2 becomes 0.
                            Call AllFormSettings.EnableHemTreatment(False)
                            HemBtns(0).Enabled = True
                            HemBtns(1).Enabled = True
                            If udtStyle.HemlineTreatment <> 1 Then
                                udtStyle.HemlineTreatment = 0
                                udtStyleText.HemlineTreatment = "None"
                                HemBtns(udtStyle.HemlineTreatment).Checked = True
                            End If
                        Case Else
                            Call AllFormSettings.EnableHemTreatment(True)
                    End Select
                Case Else
                    Select Case udtStyleText.UStyle
                        Case "Scarf Wrap", "Sweatshirt", "Infinity", "Yoga Top", "Puzzle", "Ribbing Inset"
                            Call AllFormSettings.EnableHemTreatment(False)
                            udtStyle.HemlineTreatment = 0
                            udtStyleText.HemlineTreatment = "None"
                            HemBtns(udtStyle.HemlineTreatment).Checked = True
                        Case Else
                            Call AllFormSettings.EnableHemTreatment(True)
                    End Select
            End Select
            Select Case udtStyle.FNeckline
                Case 29
                    Call AllFormSettings.EnableHemTreatment(False)
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
            End Select
            Select Case udtStyle.HemShape
                ' Any HemShape above 1 disables the group but leaves HemlineTreatment as stored.
                ' This check reads the value EnableHemShapeByStyle may have just set.
                Case Is > 1
                    Call AllFormSettings.EnableHemTreatment(False)
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only on tops, and other garment types leave the center-back controls as they are. The
    ''' listed styles force CbBackStyle to 1 "Straight" with button 1 checked.
    ''' </summary>
    Friend Sub EnableCenterBackShapeByStyle()
        Try
            Select Case giGarmentType
                Case gtTop
                    Select Case udtStyleText.UStyle
                        Case "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Yoga Top", "Ribbing Inset", "Peplum"
                            Call AllFormSettings.EnableCbShape(False)
                            udtStyle.CbBackStyle = 1
                            udtStyleText.CbBackStyle = "Straight"
                            CbStyleBtns(1).Checked = True
                        Case Else
                            Call AllFormSettings.EnableCbShape(True)
                    End Select
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    Friend Sub EnableDressWaistLengthsByStyle()
        Try
            Select Case udtStyleText.UStyle
                Case "Criss Cross", "Ballerina", "Twist"
                    ' Buttons 2 and 3 are disabled below, so the following Select moves any
                    ' ULength of 0, 2 or 3 to 1 "Waist Length". Code 0 is moved for every garment
                    ' type, even though button 0 is only disabled for gtJumpsuit.
                    Call AllFormSettings.EnableDressWaistLengths(True)
                    ' For garment type 5 these styles also lose button 0, and button 1 stays
                    ' usable. For every garment type they lose buttons 2 and 3.
                    If giGarmentType = gtJumpsuit Then ULengthBtns(0).Enabled = False
                    If giGarmentType = gtJumpsuit Then ULengthBtns(1).Enabled = True
                    ULengthBtns(3).Enabled = False
                    ULengthBtns(2).Enabled = False
                    Select Case udtStyle.ULength
                        Case 0, 2, 3
                            udtStyle.ULength = 1
                            udtStyleText.ULength = "Waist Length"
                            ULengthBtns(udtStyle.ULength).Checked = True
                    End Select
                Case "Deco"
                    Call AllFormSettings.EnableDressWaistLengths(True)
                    ' Deco only rules out button 0, and only for gtJumpsuit. A ULength of 0 is
                    ' still moved to 1 for every garment type.
                    If giGarmentType = gtJumpsuit Then ULengthBtns(0).Enabled = False
                    Select Case udtStyle.ULength
                        Case 0
                            udtStyle.ULength = 1
                            udtStyleText.ULength = "Waist Length"
                            ULengthBtns(udtStyle.ULength).Checked = True
                    End Select
                Case "Infinity", "Wrap Dress"
                    ' The whole group is disabled and ULength is always set to 1, whatever it
                    ' held.
                    Call AllFormSettings.EnableDressWaistLengths(False)
                    udtStyle.ULength = 1
                    udtStyleText.ULength = "Waist Length"
                    ULengthBtns(udtStyle.ULength).Checked = True
                Case Else
                    Call AllFormSettings.EnableDressWaistLengths(True)
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    Friend Sub EnableTrainsByStyle()
        Try
            ' Each call first puts the three train-style buttons back to enabled and turns hem and
            ' waist train buttons 1 to 3 off. Because of this, the rules below start from the same
            ' state every time instead of from the previous style's result.
            TrainStyleBtns(0).Enabled = True
            TrainStyleBtns(1).Enabled = True
            TrainStyleBtns(2).Enabled = True
            TrainHemBtns(1).Enabled = False
            TrainHemBtns(2).Enabled = False
            TrainHemBtns(3).Enabled = False
            TrainWaistBtns(1).Enabled = False
            TrainWaistBtns(2).Enabled = False
            TrainWaistBtns(3).Enabled = False

            Select Case udtStyleText.UStyle
                ' The three blocks that follow work the same way: they disable style button 1 and
                ' move a TrainStyle of 1 to 0 "No Train". Any one of them is enough to rule out
                ' train style 1.
                Case "Scarf Hem", "Yoga Top", "Sweatshirt", "Wrap Dress", "Peplum", "One Shoulder", "Criss Cross", "Side Placket", "Ballerina", "Shoulder Cut Out", "Shoulder Drape"
                    TrainStyleBtns(1).Enabled = False
                    If udtStyle.TrainStyle = 1 Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(0).Checked = True
                    End If
            End Select
            Select Case udtStyleText.LStyle
                Case "Slash Waist", "Sarong", "Shirred", "Stretch Yoke"
                    ' These lower styles disable the whole train-style group through
                    ' AllFormSettings but leave TrainStyle unchanged.
                    Call AllFormSettings.EnableTrainStyles(False)
                Case "Contoured", "Cabana", "Ruched", "Asymmetrical", "Inset Hem", "Puzzle", "Side Panel", "Pegged", "Wrap", "Circle", "Handkerchief", "Yoked", "Eight Panel", "Tiered", "Flounced", "Chevron", "Scarf Hem"
                    TrainStyleBtns(1).Enabled = False
                    If udtStyle.TrainStyle = 1 Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(0).Checked = True
                    End If
            End Select
            Select Case udtStyle.LWaist
                Case 5
                    TrainStyleBtns(1).Enabled = False
                    If udtStyle.TrainStyle = 1 Then
                        udtStyle.TrainStyle = 0
                        udtStyleText.TrainStyle = "No Train"
                        TrainStyleBtns(0).Checked = True
                    End If
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    Friend Sub EnableCenterExtensionByStyle()
        Try
            ' Front and back extensions are always switched together here. Garment types other
            ' than dress, skirt and top keep their current state.
            Select Case giGarmentType
                Case gtDress, gtSkirt
                    Select Case udtStyleText.LStyle
                        Case "Cabana", "Ruched", "Shirred", "Asymmetrical", "Puzzle", "Circle", "Handkerchief", "Tiered", "Inset Hem", "Flounced",
                            "Sarong", "Chevron", "Eight Panel", "Scarf Hem", "Draped", "Slash Waist", "Contoured"
                            Call EnableCfExtension(False)
                            Call EnableCbExtension(False)
                        Case Else
                            Call EnableCfExtension(True)
                            Call EnableCbExtension(True)
                    End Select
                Case gtTop
                    Select Case udtStyleText.UStyle
                        Case "Wrap Dress", "Yoga Top", "Puzzle"
                            Call EnableCfExtension(False)
                            Call EnableCbExtension(False)
                        Case Else
                            Call EnableCfExtension(True)
                            Call EnableCbExtension(True)
                    End Select
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the box and kick pleat checkboxes. The UClosure and BClosure blocks give the starting
    ''' state, and each later block only disables a pleat, clearing the checkbox and the matching
    ''' udtStyle flag together. The one later exception is the PanelStyle block. UClosure codes
    ''' outside both lists leave chkCfBoxPleat as it was.
    ''' </summary>
    Friend Sub EnablePleatsByStyle()
        Try
            Select Case udtStyle.UClosure
                Case 2, 3, 4, 5, 8, 13
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                Case 0, 6
                    chkCfBoxPleat.Enabled = True
            End Select


            Select Case udtStyle.BClosure
                Case 0
                    chkCbBoxPleat.Enabled = True
                Case Else
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select
            Select Case udtStyle.FNeckline
                Case 2, 3, 5, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 20, 24, 25, 26, 27, 28, 29, 30, 33, 34, 40, 42, 43, 45, 46, 47, 50, 51, 52, 54, 56, 59, 60
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
            End Select
            Select Case udtStyle.BNeckline
                Case 2, 3, 5, 7, 14, 18, 19, 20, 21, 22, 23, 24, 25, 26, 27, 28, 29, 30, 31, 33, 34, 35, 37, 38, 39, 40, 41, 44, 45
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select
            Select Case udtStyle.CollarStyle
                Case 11, 33, 38
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
            End Select
            Select Case udtStyle.TrainStyle
                Case 1
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select
            Select Case udtStyleText.UStyle
                Case "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Infinity", "Yoga Top", "Ribbing Inset"
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
            End Select
            Select Case udtStyleText.UStyle
                Case "Wrap Dress", "Twist", "Scarf Wrap", "Criss Cross", "Ballerina", "Shoulder Cut Out", "Shoulder Drape", "One Shoulder", "Infinity", "Yoga Top", "Deco",
                    "Puzzle", "Ribbing Inset"
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
            End Select
            ' A PanelStyle of 1, or 2 with InsetPanel 1, clears the front box pleat. Any other
            ' positive PanelStyle re-enables it when UClosure is 0, even if an earlier block
            ' disabled it. For example, UClosure 0, FNeckline 2 and PanelStyle 3 disable the
            ' checkbox at the neckline block and enable it again here, still unchecked.
            If udtStyle.PanelStyle > 0 Then
                If udtStyle.PanelStyle = 1 Then
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                ElseIf udtStyle.PanelStyle = 2 And udtStyle.InsetPanel = 1 Then
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                Else
                    If udtStyle.UClosure = 0 Then
                        chkCfBoxPleat.Enabled = True
                    End If
                End If
            End If
            Select Case udtStyle.HemShape
                ' HemShape 10 clears the center-back box pleat. Codes 2, 5, 7 and 9 clear the back
                ' kick pleat instead.
                Case 10
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                Case 2, 5, 7, 9
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
            End Select
            Select Case udtStyle.TrainStyle
                Case 1
                    ' A TrainStyle of 1 also clears the side pleat, pairing chkSfBoxPleat with
                    ' udtStyle.SsBoxPleat.
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub
    Friend Sub EnableDressSkirtPleatsByStyle()
        Dim bShowPanelOption As Boolean = False

        Try
            ' Branches on the numeric udtStyle.LStyle, not the text. Codes 13, 14, 15, 18, 19 and
            ' 20 clear all five pleat options at once.
            Select Case udtStyle.LStyle
                Case 13, 14, 15, 18, 19, 20
                    chkCfBoxPleat.Enabled = False
                    chkCfBoxPleat.Checked = False
                    udtStyle.CFBoxPleat = False
                    chkCbBoxPleat.Enabled = False
                    chkCbBoxPleat.Checked = False
                    udtStyle.CbBoxPleat = False
                    chkSfBoxPleat.Enabled = False
                    chkSfBoxPleat.Checked = False
                    udtStyle.SsBoxPleat = False
                    chkBKickPleat.Enabled = False
                    chkBKickPleat.Checked = False
                    udtStyle.BKickPleat = False
                    chkFKickPleat.Enabled = False
                    chkFKickPleat.Checked = False
                    udtStyle.FKickPleat = False
                Case Else
                    ' On each side, box and kick pleats are kept apart. UClosure 0 or 6 allows
                    ' only the front box pleat, and 2 allows only the front kick pleat. Any other
                    ' closure code leaves both front checkboxes as they were.
                    Select Case udtStyle.UClosure
                        Case 0, 6
                            chkFKickPleat.Enabled = False
                            chkFKickPleat.Checked = False
                            udtStyle.FKickPleat = False
                            chkCfBoxPleat.Enabled = True
                        Case 2
                            chkCfBoxPleat.Enabled = False
                            chkCfBoxPleat.Checked = False
                            udtStyle.CFBoxPleat = False
                            chkFKickPleat.Enabled = True
                    End Select
                    ' BClosure 0 allows only the back box pleat, and any other code allows only
                    ' the back kick pleat. A TrainStyle of 1 blocks whichever one would have been
                    ' enabled.
                    Select Case udtStyle.BClosure
                        Case 0
                            If udtStyle.TrainStyle = 1 Then
                                chkCbBoxPleat.Enabled = False
                                chkCbBoxPleat.Checked = False
                                udtStyle.CbBoxPleat = False
                            Else
                                chkCbBoxPleat.Enabled = True
                            End If
                            chkBKickPleat.Enabled = False
                            chkBKickPleat.Checked = False
                            udtStyle.BKickPleat = False
                        Case Else
                            chkCbBoxPleat.Enabled = False
                            chkCbBoxPleat.Checked = False
                            udtStyle.CbBoxPleat = False
                            If udtStyle.TrainStyle = 1 Then
                                chkBKickPleat.Enabled = False
                                chkBKickPleat.Checked = False
                                udtStyle.BKickPleat = False
                            Else
                                chkBKickPleat.Enabled = True
                            End If
                    End Select
                    Select Case udtStyle.LStyle
                        ' These lower-style codes clear the side box pleat. This sub never
                        ' re-enables it, so for other codes it keeps its previous state.
                        Case 2, 3, 4, 12, 16
                            chkSfBoxPleat.Enabled = False
                            chkSfBoxPleat.Checked = False
                            udtStyle.SsBoxPleat = False
                    End Select
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only Enabled is changed; the yoke checkboxes' Checked state and any yoke fields in udtStyle
    ''' are left alone. Sundress enables the front yoke and leaves the back yoke as it was.
    ''' </summary>
    Friend Sub EnableYokesByStyle()
        Try
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt", "Dolman"
                    chkFYoke.Enabled = True
                    chkBYoke.Enabled = True
                Case "Sundress"
                    chkFYoke.Enabled = True
                Case Else
                    chkFYoke.Enabled = False
                    chkBYoke.Enabled = False
            End Select
        Catch ex As Exception
            Dim strPrc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(strPrc, ex)
        End Try
    End Sub

End Module
