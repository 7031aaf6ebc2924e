''' <summary>
''' Keeps pattern settings consistent after a combo-box value changes, by adjusting the related
''' values in udtSetting, udtStyle and udtStyleText and then enabling, checking or refilling the
''' dependent controls. Every handler works on the same shared structures, and several fall back to
''' udtDefault values or behave differently while gbLoadStyle is set. Values are stored in one unit
''' and shown multiplied by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits; the pocket
''' handlers divide the combo text by dUnits to store it back. ResetNeckPoint writes the combo text
''' before calling SetComboNeckPoint, because that handler takes its sign from the text.
''' </summary>
Module modComboSettings
    ''' <summary>
    ''' Module-level message text and CustomBox result, shared by the handlers that show a message.
    ''' </summary>
    Dim sMsg As String = "'"
    Dim iResponse As Integer = 0
    Friend Sub SetComboPantsYokeDepth()
        ' Hip depth must stay below the yoke depth, so a deeper yoke pushes it one unit further
        ' down: yoke 9 with hip 8 gives hip 10, and the combo shows 10 times dUnits, rounded.
        If udtSetting.LYokeDepth > udtSetting.HipDepth Then
            udtSetting.HipDepth = udtSetting.LYokeDepth + 1
            cmbHipDepth.Text = (Math.Round(udtSetting.HipDepth * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        End If
        ' For a stretch yoke, unless LWaist is 4, all three waist drops take the yoke depth.
        If udtStyleText.LStyle = "Stretch Yoke" And udtStyle.LWaist <> 4 Then
            ResetWaistDropCombos(udtSetting.LYokeDepth, udtSetting.LYokeDepth, udtSetting.LYokeDepth)
        End If
    End Sub
    ''' <summary>
    ''' Stores the three drops first and then shows each one converted to display units, so the
    ''' setting and its combo text agree.
    ''' </summary>
    Friend Sub ResetWaistDropCombos(ByVal dCfDrop As Double, ByVal dCbDrop As Double, ByVal dSsDrop As Double)
        udtSetting.CfDrop = dCfDrop
        udtSetting.CbDrop = dCbDrop
        udtSetting.SsDrop = dSsDrop
        cmbCfDrop.Text = (Math.Round(udtSetting.CfDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        cmbCbDrop.Text = (Math.Round(udtSetting.CbDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        cmbSsDrop.Text = (Math.Round(udtSetting.SsDrop * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
    End Sub
    Friend Sub SetComboTummyAdjustment()
        ' Any positive tummy adjustment forces waist fit 3 ("Unfitted") and checks its button; the
        ' arguments passed to EnableWaistFit differ between the two branches.
        If udtSetting.TummyAdj > 0 Then
            EnableWaistFit(False, 3)
            udtStyle.WaistFit = 3
            udtStyleText.WaistFit = "Unfitted"
            WaistBtns(udtStyle.WaistFit).Checked = True
        Else
            EnableWaistFit(False, 1)
        End If
    End Sub
    Friend Sub SetComboStretchType()
        GetStretchReduction()
    End Sub
    Friend Sub SetComboCfExtension()
        ' A nonzero extension sets the hem width equal to the seam allowance; a zero extension
        ' restores the default hem width and leaves the dart combo unchanged.
        If udtSetting.CfExtension <> 0 Then
            udtSetting.HemWidth = udtSetting.SeamAll
            If udtSetting.CfExtension < 0 Then
                udtSetting.LFDartLength = udtDefault.LFDartLength
                ' A negative extension shortens the usable length, so the default dart is capped
                ' 0.25 short of it: FinLength 10, extension -6 and default 5 gives 10 - 6 = 4,
                ' which is below 5, so the dart becomes 3.75.
                If udtSetting.FinLength - Math.Abs(udtSetting.CfExtension) < udtSetting.LFDartLength Then
                    udtSetting.LFDartLength = udtSetting.FinLength - Math.Abs(udtSetting.CfExtension) - 0.25
                End If
            Else
                udtSetting.LFDartLength = udtDefault.LFDartLength
            End If
            cmbFLDartLength.Text = (Math.Round(udtSetting.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        Else
            udtSetting.HemWidth = udtDefault.HemWidth
        End If
    End Sub
    Friend Sub SetComboCbExtension()
        ' Same rules as SetComboCfExtension, applied to the back extension and the back dart
        ' length.
        If udtSetting.CbExtension <> 0 Then
            udtSetting.HemWidth = udtSetting.SeamAll
            If udtSetting.CbExtension < 0 Then
                udtSetting.LBDartLength = udtDefault.LBDartLength
                ' Example: FinLength 12, extension -9 and default 4 gives 3 < 4, so LBDartLength
                ' becomes 2.75.
                If udtSetting.FinLength - Math.Abs(udtSetting.CbExtension) < udtSetting.LBDartLength Then
                    udtSetting.LBDartLength = udtSetting.FinLength - Math.Abs(udtSetting.CbExtension) - 0.25
                End If
            Else
                udtSetting.LBDartLength = udtDefault.LBDartLength
            End If
            cmbBLDartLength.Text = (Math.Round(udtSetting.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        Else
            udtSetting.HemWidth = udtDefault.HemWidth
        End If
    End Sub
    Friend Sub SetComboCfDrop()
        ' For pants without a side seam, the wild-cut option only makes sense when some drop is
        ' nonzero; when all three drops are zero it is disabled and cleared.
        If giGarmentType = gtPants Then
            Select Case udtStyleText.LStyle
                Case "No Sideseam"
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
            End Select
        End If
        If giGarmentType = gtSkirt Then
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    ' A wrap skirt keeps the side-seam drop equal to the front drop. The combo
                    ' text is copied from cmbCfDrop, which is already in display units, so it is
                    ' only rounded and not multiplied by dUnits. CDbl throws if that text is not
                    ' numeric.
                    udtSetting.SsDrop = udtSetting.CfDrop
                    cmbSsDrop.Text = (Math.Round(CDbl(cmbCfDrop.Text), udtGlobal.RoundUnits)).ToString
            End Select
        End If
    End Sub
    Friend Sub SetComboCbDrop()
        If giGarmentType = gtPants Then
            Select Case udtStyleText.LStyle
                ' Jeans has no action of its own, so its Case stops the selection without any
                ' change.
                Case "Jeans"
                Case "No Sideseam"
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
            End Select
        End If
        If giGarmentType = gtSkirt Then
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    ' As in SetComboCfDrop, the wrap skirt mirrors the front drop into the
                    ' side-seam drop rather than using the back drop.
                    udtSetting.SsDrop = udtSetting.CfDrop
                    cmbSsDrop.Text = (Math.Round(CDbl(cmbCfDrop.Text), udtGlobal.RoundUnits)).ToString
            End Select
        End If
    End Sub
    Friend Sub SetComboSsDrop()
        If giGarmentType = gtPants Then
            Select Case udtStyleText.LStyle
                Case "No Sideseam"
                    ' Same wild-cut rule as for the front and back drops: all three drops zero
                    ' disables and unchecks the option.
                    If udtSetting.CfDrop = 0 And udtSetting.CbDrop = 0 And udtSetting.SsDrop = 0 Then
                        chkWildCut.Enabled = False
                        chkWildCut.Checked = False
                    Else
                        chkWildCut.Enabled = True
                    End If
            End Select
        End If
        If giGarmentType = gtSkirt Then
            Select Case udtStyleText.LStyle
                Case "Wrap"
                    udtSetting.SsDrop = udtSetting.CfDrop
                    cmbSsDrop.Text = (Math.Round(CDbl(cmbCfDrop.Text), udtGlobal.RoundUnits)).ToString
            End Select
        End If
    End Sub
    Friend Sub SetComboFlare()
        ' A positive flare switches the hem sweep to 2 ("Flared") and enables the flare-depth
        ' combo; otherwise the sweep goes back to 1 ("Straight") and the combo is disabled.
        If udtSetting.HemFlare > 0 Then
            udtStyle.HemlineSweep = 2
            udtStyleText.HemlineSweep = "Flared"
            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
            cmbFlareDepth.Enabled = True
            ' Flare depth is capped 3 units above the finished length: FinLength 20 with
            ' FlareDepth 18 becomes 17. CInt shows a whole number here, not the RoundUnits
            ' rounding used elsewhere.
            If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
                udtSetting.FlareDepth = udtSetting.FinLength - 3
                cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
            End If
        Else
            cmbFlareDepth.Enabled = False
            udtStyle.HemlineSweep = 1
            udtStyleText.HemlineSweep = "Straight"
            HemSweepBtns(udtStyle.HemlineSweep).Checked = True
        End If
    End Sub
    Friend Sub SetComboFlareDepth()
        ' Applies the same 3-unit cap as SetComboFlare, but first tells the user with CustomBox.
        If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
            sMsg = "Flare depth cannot be lower than skirt length."
            iResponse = CustomBox(sMsg, 1)
            udtSetting.FlareDepth = udtSetting.FinLength - 3
            cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
        End If
    End Sub
    Friend Sub ResetNeckPoint(ByVal bEnabled As Boolean)
        ' Disabling outside a style load zeros and disables the neck point. Otherwise the combo is
        ' enabled only when asked, and the default is applied only when no style is loading, so a
        ' loading style keeps its value.
        If bEnabled = False And gbLoadStyle = False Then
            udtSetting.NeckPoint = 0
            cmbNeckPoint.Enabled = False
        Else
            If bEnabled Then cmbNeckPoint.Enabled = True
            If gbLoadStyle = False Then udtSetting.NeckPoint = udtDefault.NeckPoint
        End If
        ' The combo text has to be written before SetComboNeckPoint runs, because that method
        ' reads its sign from this text.
        cmbNeckPoint.Text = (Math.Round(udtSetting.NeckPoint * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
        SetComboNeckPoint()
    End Sub
    Friend Sub SetComboNeckPoint()
        ' The sign comes from the combo text and the size from NeckPoint, and front and back
        ' always get opposite signs: NeckPoint 0.5 gives front -0.5 and back 0.5, while -0.5 gives
        ' front 0.5 and back -0.5.
        If CDbl(cmbNeckPoint.Text) = 0 Then
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf CDbl(cmbNeckPoint.Text) > 0 Then
            udtSetting.FNeckPoint = -udtSetting.NeckPoint
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf CDbl(cmbNeckPoint.Text) < 0 Then
            udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = -Math.Abs(udtSetting.NeckPoint)
        End If
    End Sub
    Friend Sub SetComboNeckSplit()
    End Sub
    Friend Sub SetComboNeckWidth()
        ' A neck wider than half the shoulder length less 0.25 disables the back darts. For
        ' example, with ShLth 10 any NeckWidth above 4.75 does so. Otherwise the darts are
        ' re-enabled from the style, unless gbSetBackDarts is set.
        If udtSetting.NeckWidth > udtMeas.ShLth / 2 - 0.25 Then
            EnableBackDarts(False)
        Else
            If gbSetBackDarts = False Then EnableBackDartsByStyle()
        End If
    End Sub
    Friend Sub SetComboPocketSize()
        ' Combos 1 to 4 hold the pocket sizes; dividing by dUnits turns the displayed text back
        ' into stored units. Non-numeric text makes CDbl throw.
        udtSetting.PktHeight1 = CDbl(cmbPocketHeight(1).Text) / udtGlobal.dUnits
        udtSetting.PktHeight2 = CDbl(cmbPocketHeight(2).Text) / udtGlobal.dUnits
        udtSetting.PktHeight3 = CDbl(cmbPocketHeight(3).Text) / udtGlobal.dUnits
        udtSetting.PktHeight4 = CDbl(cmbPocketHeight(4).Text) / udtGlobal.dUnits
        udtSetting.PktWidth1 = CDbl(cmbPocketWidth(1).Text) / udtGlobal.dUnits
        udtSetting.PktWidth2 = CDbl(cmbPocketWidth(2).Text) / udtGlobal.dUnits
        udtSetting.PktWidth3 = CDbl(cmbPocketWidth(3).Text) / udtGlobal.dUnits
        udtSetting.PktWidth4 = CDbl(cmbPocketWidth(4).Text) / udtGlobal.dUnits
    End Sub
    Friend Sub SetComboFlapSize()
        ' Combos 5 to 8 of the same pocket arrays hold the flap sizes.
        udtSetting.PktHeight5 = CDbl(cmbPocketHeight(5).Text) / udtGlobal.dUnits
        udtSetting.PktHeight6 = CDbl(cmbPocketHeight(6).Text) / udtGlobal.dUnits
        udtSetting.PktHeight7 = CDbl(cmbPocketHeight(7).Text) / udtGlobal.dUnits
        udtSetting.PktHeight8 = CDbl(cmbPocketHeight(8).Text) / udtGlobal.dUnits
        udtSetting.PktWidth5 = CDbl(cmbPocketWidth(5).Text) / udtGlobal.dUnits
        udtSetting.PktWidth6 = CDbl(cmbPocketWidth(6).Text) / udtGlobal.dUnits
        udtSetting.PktWidth7 = CDbl(cmbPocketWidth(7).Text) / udtGlobal.dUnits
        udtSetting.PktWidth8 = CDbl(cmbPocketWidth(8).Text) / udtGlobal.dUnits
    End Sub
    Friend Sub SetComboSeamAllowance()
        ' When iUnits is 1, each listed seam allowance is replaced by its table value, such as 1.3
        ' becoming 0.5. Matching is exact on Double values, so an unlisted value stays as it is,
        ' and other unit settings skip the table.
        Select Case udtGlobal.iUnits
            Case 1
                Select Case udtSetting.SeamAll
                    Case 0
                        udtSetting.SeamAll = 0
                    Case 0.3
                        udtSetting.SeamAll = 0.125
                    Case 0.6
                        udtSetting.SeamAll = 0.25
                    Case 1
                        udtSetting.SeamAll = 0.375
                    Case 1.3
                        udtSetting.SeamAll = 0.5
                    Case 1.6
                        udtSetting.SeamAll = 0.625
                    Case 2
                        udtSetting.SeamAll = 0.75
                    Case 2.5
                        udtSetting.SeamAll = 0.875
                    Case 3
                        udtSetting.SeamAll = 1
                End Select
            Case Else
        End Select
        ' Sloper and accessory garments leave the hem controls alone. For the others, a seam
        ' allowance enables hem width (and sleeve hem width for sleeved garment types) and sets a
        ' zero hem width to 2.
        If giGarmentType <> gtSloper And giGarmentType <> gtAccessories Then
            If udtSetting.SeamAll > 0 Then
                cmbHemWidth.Enabled = True
                Select Case giGarmentType
                    Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                        cmbSleeveHemWidth.Enabled = True
                End Select
                If udtSetting.HemWidth = 0 Then
                    udtSetting.HemWidth = 2
                End If
            Else
                cmbHemWidth.Enabled = False
                Select Case giGarmentType
                    Case gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath
                        cmbSleeveHemWidth.Enabled = False
                End Select
            End If
        End If
    End Sub
    Friend Sub SetComboShawlCollarSettings()
        ' Types 1 and 4 disable all notch controls. Type 2 enables only the width and depth
        ' combos, and type 3 also enables the three notch buttons. Types 2 and 3 then call
        ' ChangeNotchDepth. Any other value leaves the controls unchanged.
        Select Case udtStyle.ShawlType
            Case 1
                CollarShawlNotchBtns(1).Enabled = False
                CollarShawlNotchBtns(2).Enabled = False
                CollarShawlNotchBtns(3).Enabled = False
                cmbNotchWidth.Enabled = False
                cmbNotchDepth.Enabled = False
            Case 2
                CollarShawlNotchBtns(1).Enabled = False
                CollarShawlNotchBtns(2).Enabled = False
                CollarShawlNotchBtns(3).Enabled = False
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
                ChangeNotchDepth()
            Case 3
                CollarShawlNotchBtns(1).Enabled = True
                CollarShawlNotchBtns(2).Enabled = True
                CollarShawlNotchBtns(3).Enabled = True
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
                ChangeNotchDepth()
            Case 4
                CollarShawlNotchBtns(1).Enabled = False
                CollarShawlNotchBtns(2).Enabled = False
                CollarShawlNotchBtns(3).Enabled = False
                cmbNotchWidth.Enabled = False
                cmbNotchDepth.Enabled = False
        End Select
    End Sub
    Friend Sub SetComboShawlNotchTypeSettings()
        ' Every listed notch shape enables both notch combos; any other value changes nothing.
        Select Case udtStyle.NotchShape
            Case 1
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
            Case 2
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
            Case 3
                cmbNotchWidth.Enabled = True
                cmbNotchDepth.Enabled = True
        End Select
    End Sub
    Friend Sub SetComboSleeveLength()
        ' Both thresholds are fractions of gdShWrist. With gdShWrist 24, a length under 12 gets
        ' sleeve hem 2, and a length under 16.08 also disables seam buttons 4 to 6.
        If udtSetting.SleeveLength < gdShWrist / 2 Then
            ChangeSleeveHem(2)
        Else
            ChangeSleeveHem(1)
        End If
        If udtSetting.SleeveLength < gdShWrist * 0.67 Then
            SleeveSeamBtns(4).Enabled = False
            SleeveSeamBtns(5).Enabled = False
            SleeveSeamBtns(6).Enabled = False
            ' When the current seam is one of the buttons just disabled, it falls back to seam 1
            ' ("Tapered") so that no disabled option stays checked.
            Select Case udtStyle.SleeveSeam
                Case 4, 5, 6
                    udtStyle.SleeveSeam = 1
                    udtStyleText.SleeveSeam = "Tapered"
                    SleeveSeamBtns(udtStyle.SleeveSeam).Checked = True
            End Select
        Else
            SleeveSeamBtns(6).Enabled = True
            SleeveSeamBtns(4).Enabled = True
            SleeveSeamBtns(5).Enabled = True
        End If
    End Sub
    Friend Sub SetComboShoulderLength()
        Try
            ' Slopers always use armhole type 1 and skip the sleeve and dart checks, jumping
            ' straight to syncing the sleeve list.
            Select Case giGarmentType
                Case gtSloper
                    udtStyle.ArmholeType = 1
                    GoTo EndSub
            End Select
            ' A shoulder longer than 0.375 gives armhole type 2. Any sleeve style outside the
            ' listed set is cleared to "No Sleeve", and front dart option 5 is disabled and, if it
            ' was selected, reset.
            If udtSetting.ShoulderLength > 0.375 Then
                udtStyle.ArmholeType = 2
                Select Case udtStyle.SleeveStyle
                    Case 1, 2, 5, 6, 7, 9, 11, 12, 13, 15, 17, 25, 26, 28, 30, 31, 32, 33, 34, 36, 37
                    Case Else
                        udtStyle.SleeveStyle = 0
                        udtStyleText.SleeveStyle = "No Sleeve"
                End Select
                UFDartBtns(5).Enabled = False
                If udtStyle.FDarts = 5 Then
                    ResetFrontDartOption()
                End If
            Else
                ' A shoulder of -0.25 or less keeps the listed sleeve styles and leaves the
                ' armhole type and dart button as they were. Any other style is cleared and gets
                ' armhole type 4.
                If udtSetting.ShoulderLength <= -0.25 Then
                    Select Case udtStyle.SleeveStyle
                        Case 8, 14, 18, 35, 48
                        Case Else
                            udtStyle.SleeveStyle = 0
                            udtStyleText.SleeveStyle = "No Sleeve"
                            udtStyle.ArmholeType = 4
                            UFDartBtns(5).Enabled = True
                    End Select
                Else
                    udtStyle.ArmholeType = 1
                    UFDartBtns(5).Enabled = True
                End If
            End If
EndSub:
            ' Runs on every path, including the sloper jump, so the list box always shows the
            ' current sleeve style text.
            lstSleeveStyles.SelectedItem = udtStyleText.SleeveStyle
        Catch ex As Exception
            ' Any exception is reported to GeneralError together with this method's name instead
            ' of being passed to the caller.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    Friend Sub SetComboShoulderHeight()
        ' Changing shoulder height clears the bicep drop and cap increment, and each slope becomes
        ' its measured value plus the height setting: FSlope 2 with height 0.5 gives 2.5.
        gdBicepArmDrop = 0
        gdCapIncrement = 0
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight
    End Sub
    Friend Sub SetComboShoulderPoint()
        ' Same sign scheme as the neck point, but it is read from the setting and not from the
        ' combo: 0.5 gives front -0.5 and back 0.5, while -0.5 gives front 0.5 and back -0.5.
        If udtSetting.ShoulderPoint = 0 Then
            udtSetting.FShoulderPoint = 0
            udtSetting.BShoulderPoint = 0
        ElseIf udtSetting.ShoulderPoint > 0 Then
            udtSetting.FShoulderPoint = -udtSetting.ShoulderPoint
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        ElseIf udtSetting.ShoulderPoint < 0 Then
            udtSetting.FShoulderPoint = Math.Abs(udtSetting.ShoulderPoint)
            udtSetting.BShoulderPoint = udtSetting.ShoulderPoint
        End If
    End Sub

    Friend Sub EnableCfExtension(ByVal bEnabled As Boolean)
        ' The combo is enabled or disabled as requested. A disable outside a style load zeros the
        ' extension; every other case, including a disable during a load, applies the default.
        cmbCfExtension.Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            cmbCfExtension.Text = "0"
            udtSetting.CfExtension = 0
        Else
            cmbCfExtension.Text = (Math.Round(udtDefault.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            udtSetting.CfExtension = udtDefault.CfExtension
        End If
    End Sub
    Friend Sub EnableCbExtension(ByVal bEnabled As Boolean)
        ' Same rules as EnableCfExtension, applied to the back extension.
        cmbCbExtension.Enabled = bEnabled
        If bEnabled = False And gbLoadStyle = False Then
            cmbCbExtension.Text = "0"
            udtSetting.CbExtension = 0
        Else
            cmbCbExtension.Text = (Math.Round(udtDefault.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits)).ToString
            udtSetting.CbExtension = udtDefault.CbExtension
        End If
    End Sub
End Module
