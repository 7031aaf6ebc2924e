''' <summary>
''' Enables, disables and resets garment option controls whenever a style choice changes. Each
''' routine reads the shared style state (numeric codes in udtStyle, matching labels in
''' udtStyleText, measurements in udtSetting and the garment type in giGarmentType) and toggles
''' control arrays whose index equals the option code. When a current choice becomes unavailable, a
''' routine writes the new code and label together and checks the button at that index, so the form
''' and the state stay in step. SetHemShapeStyles and SetHemTreatmentOptions raise the gbSetHemShape
''' and gbSetHemTreatment flags while they run. Other routines test those flags before calling the
''' matching by-style routines. Length routines convert between stored lengths and the length box
''' text by multiplying or dividing by udtGlobal.dUnits.
''' </summary>
Module modSetComponentOptions

    Friend Sub SetWaistFitOptions()

        ' This call is skipped while SetHemShapeStyles is running, because that routine holds
        ' gbSetHemShape True for its whole run. The by-style hem shape enabling therefore does not
        ' run again inside a hem shape change.
        If gbSetHemShape = False Then EnableHemShapeByStyle()

        ' Waist fit codes 1 and 2 re-enable the first two front dart buttons for the Criss Cross
        ' style, and code 3 takes them away. Other waist fit codes only reach the hem shape line
        ' at the end.
        Select Case udtStyle.WaistFit
            Case 1, 2
                Select Case udtStyleText.UStyle
                    Case "Criss Cross"
                        UFDartBtns(0).Enabled = True
                        UFDartBtns(1).Enabled = True
                    Case Else
                End Select
            Case 3
                Select Case udtStyleText.UStyle
                    Case "Criss Cross"
                        UFDartBtns(0).Enabled = False
                        UFDartBtns(1).Enabled = False
                        ' The dart code is assigned before it is used as the button index below,
                        ' so the checked button and the stored choice both show No Darts.
                        udtStyle.FDarts = 0
                        udtStyleText.FDarts = "No Darts"
                        UFDartBtns(udtStyle.FDarts).Checked = True
                    Case Else
                End Select
                ' Under waist fit 3, skirt styles are re-enabled only for a dress whose upper
                ' length code is 1 or 2.
                Select Case giGarmentType
                    Case gtDress
                        Select Case udtStyle.ULength
                            Case 1, 2
                                EnableDressSkirtStyles()
                            Case Else
                        End Select
                End Select
        End Select

        ' This line runs for every waist fit code, so hem shape button 2 is enabled after any
        ' call, whatever branch was taken.
        HemShapeBtns(2).Enabled = True

    End Sub

    ''' <summary>
    ''' Keeps the hem shape and pleat width options consistent with the side box pleat flag. A side
    ''' box pleat forces hem shape 1, Straight, and removes shape 5; turning the pleat off restores
    ''' shape 5.
    ''' </summary>
    Friend Sub SetSideBoxPleats()

        Try
            If udtStyle.SsBoxPleat = True Then
                HemShapeBtns(5).Enabled = False
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                HemShapeBtns(udtStyle.HemShape).Checked = True
                cmbPleatWidth.Enabled = True
            Else
                HemShapeBtns(5).Enabled = True
                ' The pleat width box is shared with the CFBoxPleat and CbBoxPleat options. It is
                ' disabled only when neither of those flags is set either.
                If udtStyle.CFBoxPleat = False And udtStyle.CbBoxPleat = False Then
                    cmbPleatWidth.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' The error is reported to GeneralError under this method's own name and is not
            ' rethrown, so the caller carries on after a failure.
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Fetches the finished length through GetSkirtLength, writes it to the length box in display
    ''' units, then calls UpdateStyle. The fetch must come first so that the box shows the new
    ''' value.
    ''' </summary>
    Friend Sub SetSkirtLength()

        Try
            GetSkirtLength()
            ' The display value is FinLength times dUnits, rounded by CInt, which rounds halves to
            ' even. For example, FinLength 24 with dUnits 2.5 shows 60, and 24.3 gives 60.75,
            ' shown as 61.
            cmbLength.Text = CInt(udtSetting.FinLength * udtGlobal.dUnits).ToString
            UpdateStyle()
        Catch ex As Exception
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same sequence as SetSkirtLength, but the box shows udtMeas.Cb plus the finished
    ''' length instead of the finished length alone.
    ''' </summary>
    Friend Sub SetSheathLength()

        Try
            GetSheathLength()
            ' The value is rounded twice: the sum before scaling and the product after. With
            ' udtMeas.Cb 16.5 and FinLength 20, the sum 36.5 rounds to 36 (half to even), and 36
            ' times dUnits 2.5 gives 90, shown as 90.
            cmbLength.Text = CInt(CInt(udtMeas.Cb + udtSetting.FinLength) * udtGlobal.dUnits).ToString
            UpdateStyle()
        Catch ex As Exception
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Works out which hem treatment controls apply to the current treatment code, then reads the
    ''' length box back into FinLength. This routine has no error handler, so any exception reaches
    ''' the caller.
    ''' </summary>
    Friend Sub SetHemTreatmentOptions()

        ' The flag stays set while the treatment is applied, so routines that test it during that
        ' time, such as SetHemShapeStyles and SetPeplumStyles, skip EnableHemlineTreatmentByStyle.
        gbSetHemTreatment = True
        ' All four treatment boxes start disabled, and the selects below re-enable only the ones
        ' the current code uses. A box enabled for an earlier code therefore does not stay
        ' enabled.
        cmbGodetHeight.Enabled = False
        cmbGodetWidth.Enabled = False
        cmbRuffleWidth.Enabled = False
        cmbRuffleGathers.Enabled = False

        ' Only treatment code 0 leaves the hem shape choices open; every other treatment code
        ' locks them.
        Select Case udtStyle.HemlineTreatment
            Case 0
                EnableHemShape(True)
            Case Else
                EnableHemShape(False)
        End Select

        Select Case udtStyle.HemlineTreatment
            ' Godet style buttons 1 to 3 follow treatment code 6, the same code that enables the
            ' godet height and width boxes further down.
            Case 6
                GodetStyleBtns(1).Enabled = True
                GodetStyleBtns(2).Enabled = True
                GodetStyleBtns(3).Enabled = True
            Case Else
                GodetStyleBtns(1).Enabled = False
                GodetStyleBtns(2).Enabled = False
                GodetStyleBtns(3).Enabled = False
        End Select

        ' Code 1 enables both ruffle boxes; codes 2, 3, 7, 8 and 9 enable only the ruffle width;
        ' code 6 enables the godet boxes. Any other code leaves all four boxes disabled.
        Select Case udtStyle.HemlineTreatment
            Case 1
                cmbRuffleGathers.Enabled = True
                cmbRuffleWidth.Enabled = True
            Case 2, 3, 7, 8, 9
                cmbRuffleWidth.Enabled = True
            Case 6
                cmbGodetHeight.Enabled = True
                cmbGodetWidth.Enabled = True
        End Select

        ' This check runs after the select, so even under treatment 1 the gathers box stays
        ' enabled only when the peplum or midriff label is Gathered. For example, treatment 1 with
        ' peplum Straight and midriff Gathered keeps it enabled.
        If udtStyleText.PeplumStyle <> "Gathered" And udtStyleText.MidriffStyle <> "Gathered" Then
            cmbRuffleGathers.Enabled = False
        End If

        ' The flag is cleared before the length box is read, so a failing conversion below leaves
        ' it already False.
        gbSetHemTreatment = False

        'set garment length
        Select Case giGarmentType
            Case gtDress, gtSkirt
                ' Dresses and skirts store the box value divided by dUnits. For example, text 61
                ' with dUnits 2.5 gives 24.4, stored as 24.
                udtSetting.FinLength = CInt(CInt(cmbLength.Text) / udtGlobal.dUnits)
            Case Else
                ' Other garments also subtract udtMeas.Cb, which reverses SetSheathLength. For
                ' example, text 90 divided by 2.5 gives 36; minus 16.5 gives 19.5, which CInt
                ' rounds to 20. CInt throws if the box text is not numeric.
                udtSetting.FinLength = CInt((CInt(cmbLength.Text) / udtGlobal.dUnits) - udtMeas.Cb)
        End Select

    End Sub

    ''' <summary>
    ''' Updates the wrap shape, pleat, flare and train options after the hemline sweep changes.
    ''' Sweep codes 1 and 3 turn flare off; code 2 turns flare on and restricts hem shape, wrap
    ''' shape and train.
    ''' </summary>
    Friend Sub SetHemSweepOptions()

        ' Wrap shapes are enabled only on a dress whose closure code is 4; passing False removes
        ' them from every other dress.
        If giGarmentType = gtDress Then
            If udtStyle.UClosure = 4 Then
                EnableSkirtWrapShape(True)
            Else
                EnableSkirtWrapShape(False)
            End If
        End If

        Select Case udtStyle.HemlineSweep
            Case 1, 3
                ' This is the same re-entry guard that SetWaistFitOptions uses.
                If gbSetHemShape = False Then EnableHemShapeByStyle()
                ' Pleat enabling is picked by garment type, and a sheath or any other type gets no
                ' pleat call here. The same choice is repeated for sweep 2 below.
                Select Case giGarmentType
                    Case gtSkirt
                        EnableSkirtPleatsByStyle()
                    Case gtDress
                        EnableDressSkirtPleatsByStyle()
                    Case gtTop
                        EnablePleatsByStyle()
                End Select
                cmbFlare.Enabled = False
                cmbFlareDepth.Enabled = False
                ' Train button 1 is re-enabled here only for a sheath; the sweep 2 branch disables
                ' it for tops and dresses, not for sheaths.
                If giGarmentType = gtSheath Then TrainStyleBtns(1).Enabled = True
            Case 2
                ' A flared sweep locks the hem shape choices and opens the hem treatment choices.
                EnableHemShape(False)
                EnableHemTreatment(True)
                Select Case giGarmentType
                    Case gtSkirt
                        EnableSkirtPleatsByStyle()
                    Case gtDress
                        EnableDressSkirtPleatsByStyle()
                    Case gtTop
                        EnablePleatsByStyle()
                End Select
                cmbFlare.Enabled = True
                ' Flare depth is adjustable only when the finished length exceeds the hip depth by
                ' more than 1, and it is capped at 3 less than the finished length. For example,
                ' FinLength 20 with HipDepth 8 enables the box; a stored depth of 18 is cut to 17
                ' and shown as 42 with dUnits 2.5, since CInt rounds 42.5 to even.
                If udtSetting.FinLength > udtSetting.HipDepth + 1 Then
                    cmbFlareDepth.Enabled = True
                    If udtSetting.FlareDepth > (udtSetting.FinLength - 3) Then
                        udtSetting.FlareDepth = (udtSetting.FinLength - 3)
                        cmbFlareDepth.Text = CInt(udtSetting.FlareDepth * udtGlobal.dUnits).ToString
                    End If
                Else
                    ' For example, with FinLength 9 and HipDepth 8, 9 is not above 9, so the box
                    ' is disabled; the stored FlareDepth keeps its value.
                    cmbFlareDepth.Enabled = False
                End If
                ' If HemFlare is a numeric field, comparing it with Nothing tests for zero, so an
                ' unset flare gets the default of 5, written to the box in display units.
                If udtSetting.HemFlare = Nothing Then
                    udtSetting.HemFlare = 5
                    cmbFlare.Text = CInt(udtSetting.HemFlare * udtGlobal.dUnits).ToString
                End If
                Select Case giGarmentType
                    Case gtDress
                        ' On a flared wrap dress, wrap shape button 6 is disabled and the current
                        ' wrap shape is replaced by 1, Straight, whatever it was before.
                        If udtStyle.UClosure = 4 Then
                            WrapShapeBtns(6).Enabled = False
                            udtStyle.SkirtWrapShape = 1
                            udtStyleText.SkirtWrapShape = "Straight"
                            WrapShapeBtns(udtStyle.SkirtWrapShape).Checked = True
                        End If
                End Select
                ' Train style 1 is not allowed with sweep 2 on tops and dresses: its button is
                ' disabled, and a current train 1 falls back to 0, No Train.
                Select Case giGarmentType
                    Case gtTop, gtDress
                        TrainStyleBtns(1).Enabled = False
                        If udtStyle.TrainStyle = 1 Then
                            udtStyle.TrainStyle = 0
                            udtStyleText.TrainStyle = "No Train"
                            TrainStyleBtns(0).Checked = True
                        End If
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Rebuilds every option that depends on the hem shape code, branching first on garment type
    ''' and then on shape, and finally re-derives pleats for the garment.
    ''' </summary>
    Friend Sub SetHemShapeStyles()

        Try
            ' The flag stays raised while the shape is applied, so SetWaistFitOptions and
            ' SetHemSweepOptions skip EnableHemShapeByStyle during that time. It is cleared at the
            ' end of the Try block, not in the handler.
            gbSetHemShape = True
            'straight, straight sweep, shaped
            Select Case giGarmentType
                Case gtTop
                    ' Tops always enable both closure groups; dresses below use the by-style
                    ' closure routines instead.
                    EnableFrontClosures(True)
                    EnableBackClosures(True)
                    Select Case udtStyle.HemShape
                        ' Shape 1 returns sweep, treatment and centre extensions to their by-style
                        ' routines. Treatment is returned only when SetHemTreatmentOptions is not
                        ' already running.
                        Case 1
                            EnableHemSweepByStyle()
                            If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
                            EnableCenterExtensionByStyle()
                            EnableLengthOptions(True)
                            cmbFHemDepth.Enabled = False
                        Case 2
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            cmbFHemDepth.Enabled = False
                        Case 3, 9
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)
                            ' Negating both sides reverses the comparison, so this is true when
                            ' FinLength is greater than LFDartLength. For example, FinLength 20
                            ' with LFDartLength 15 gives -20 < -15, which enables front torso
                            ' darts 1 and 2; at 15 or less they are disabled and any dart count is
                            ' reset to 0.
                            If (-udtSetting.FinLength) < -udtSetting.LFDartLength Then
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            Else
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> 0 Then
                                    udtStyle.NumFTorsoDarts = 0
                                    ' The dart count doubles as the button index, so checking
                                    ' button 0 shows the reset on the form.
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            End If
                            cmbFHemDepth.Enabled = True
                        ' Shapes 4 and 5 apply the same rules as shapes 3 and 9.
                        Case 4, 5
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)
                            If (-udtSetting.FinLength) < -udtSetting.LFDartLength Then
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            Else
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> 0 Then
                                    udtStyle.NumFTorsoDarts = 0
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            End If
                            cmbFHemDepth.Enabled = True
                        ' Shape 7 disables the back closure group and then re-enables buttons 0 to
                        ' 2, so only those three remain. A current back closure of 3 or 4 is
                        ' replaced through ResetBackClosureOption.
                        Case 7
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableBackClosures(False)
                            EnableLengthOptions(True)
                            BClosureBtns(0).Enabled = True
                            BClosureBtns(1).Enabled = True
                            BClosureBtns(2).Enabled = True
                            Select Case udtStyle.BClosure
                                Case 3, 4
                                    ResetBackClosureOption()
                                Case Else
                            End Select
                            ' Back torso darts use LBDartLength with the same reversed comparison
                            ' as the front check above.
                            If (-udtSetting.FinLength) < -udtSetting.LBDartLength Then
                                BTorsoDartBtns(1).Enabled = True
                                BTorsoDartBtns(2).Enabled = True
                            Else
                                BTorsoDartBtns(1).Enabled = False
                                BTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumBTorsoDarts <> 0 Then
                                    udtStyle.NumBTorsoDarts = 0
                                    BTorsoDartBtns(udtStyle.NumBTorsoDarts).Checked = True
                                End If
                            End If
                            cmbFHemDepth.Enabled = False
                        ' Shape 8 disables sweep, treatment and both extensions. Unlike the other
                        ' shapes, it does not call EnableLengthOptions, both here and for dresses
                        ' and skirts.
                        Case 8
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            cmbFHemDepth.Enabled = False
                        ' Shape 6 keeps the sweep choices but removes sweep 2, and a current sweep
                        ' 2 falls back to 1, Straight. The same demotion appears in most of the
                        ' dress and skirt shapes below.
                        Case 6
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            cmbFHemDepth.Enabled = True
                    End Select
                Case gtDress
                    ' Dress closures are re-derived by style unless a closure routine is already
                    ' part way through a change, as gbSetFrontClosure and gbSetBackClosure show.
                    If gbSetFrontClosure = False Then EnableFrontClosuresByStyle()
                    If gbSetBackClosure = False Then EnableBackClosuresByStyle()
                    Select Case udtStyle.HemShape
                        Case 1
                            EnableHemSweepByStyle()
                            If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
                            EnableCenterExtensionByStyle()
                            EnableLengthOptions(True)
                            FTorsoDartBtns(1).Enabled = True
                            FTorsoDartBtns(2).Enabled = True
                            ' Waist fit button 3 is re-enabled here only when the upper length
                            ' code is 4.
                            If udtStyle.ULength = 4 Then WaistFitBtns(3).Enabled = True
                            cmbFHemDepth.Enabled = False
                        Case 3
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)
                            ' For a dress, shape 3 also disables both flare boxes, which the other
                            ' dress shapes leave unchanged.
                            cmbFlare.Enabled = False
                            cmbFlareDepth.Enabled = False
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            ' This is the same test as for tops, written the other way round.
                            ' FinLength at or below LFDartLength disables front torso darts 1 and
                            ' 2 and resets a non-zero count.
                            If (-udtSetting.FinLength) >= -udtSetting.LFDartLength Then
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> 0 Then
                                    udtStyle.NumFTorsoDarts = 0
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            Else
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            End If
                            cmbFHemDepth.Enabled = True
                        Case 4, 5
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            If (-udtSetting.FinLength) >= -udtSetting.LFDartLength Then
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> 0 Then
                                    udtStyle.NumFTorsoDarts = 0
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            Else
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            End If
                            cmbFHemDepth.Enabled = True
                        ' Dress shape 7 differs from shapes 4 and 5 only by enabling the centre
                        ' front extension and disabling the hem depth box.
                        Case 7
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            If (-udtSetting.FinLength) >= -udtSetting.LFDartLength Then
                                FTorsoDartBtns(1).Enabled = False
                                FTorsoDartBtns(2).Enabled = False
                                If udtStyle.NumFTorsoDarts <> 0 Then
                                    udtStyle.NumFTorsoDarts = 0
                                    FTorsoDartBtns(udtStyle.NumFTorsoDarts).Checked = True
                                End If
                            Else
                                FTorsoDartBtns(1).Enabled = True
                                FTorsoDartBtns(2).Enabled = True
                            End If
                            cmbFHemDepth.Enabled = False
                        Case 8
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            cmbFHemDepth.Enabled = False
                        Case 6
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            cmbFHemDepth.Enabled = True
                    End Select
                Case gtSkirt
                    ' Skirt pleats are enabled before the shape branch and again after it, so the
                    ' final call sees the options that the branch set.
                    EnableSkirtPleatsByStyle()
                    Select Case udtStyle.HemShape
                        Case 1
                            ' Skirt lower closures are enabled for shapes 1, 3, 5, 6 and 7, but
                            ' not for shape 8.
                            EnableSkirtLowerClosures(True)
                            EnableHemSweepByStyle()
                            If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
                            EnableCenterExtensionByStyle()
                            EnableLengthOptions(True)
                            cmbFHemDepth.Enabled = False
                        Case 3, 5
                            EnableSkirtLowerClosures(True)
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(True)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            cmbFHemDepth.Enabled = True
                        Case 7
                            EnableSkirtLowerClosures(True)
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(True)
                            EnableCbExtension(False)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            cmbFHemDepth.Enabled = False
                        Case 8
                            EnableHemlineSweep(False)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            cmbFHemDepth.Enabled = False
                        Case 6
                            EnableHemlineSweep(True)
                            EnableHemTreatment(False)
                            EnableCfExtension(False)
                            EnableCbExtension(False)
                            EnableSkirtLowerClosures(True)
                            EnableLengthOptions(True)
                            HemSweepBtns(2).Enabled = False
                            If udtStyle.HemlineSweep = 2 Then
                                udtStyle.HemlineSweep = 1
                                udtStyleText.HemlineSweep = "Straight"
                                HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                            End If
                            cmbFHemDepth.Enabled = True
                    End Select
            End Select

            ' Pleat availability is recomputed last, so it reflects the sweep and treatment state
            ' that the shape branch left.
            Select Case giGarmentType
                Case gtSkirt
                    EnableSkirtPleatsByStyle()
                Case gtDress
                    EnableDressSkirtPleatsByStyle()
                Case gtTop
                    EnablePleatsByStyle()
            End Select
            gbSetHemShape = False
        Catch ex As Exception
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Updates closures, ruffle gathers, belts, midriff and hem treatment to fit the current peplum
    ''' style label.
    ''' </summary>
    Friend Sub SetPeplumStyles()

        If gbSetBackClosure = False Then EnableBackClosuresByStyle()

        ' Front closure buttons 0 and 6 are disabled on every call, and a current closure of 0 or
        ' 6 is replaced through ResetFrontClosureOption.
        UClosureBtns(0).Enabled = False
        UClosureBtns(6).Enabled = False
        Select Case udtStyle.UClosure
            Case 0, 6
                ResetFrontClosureOption()
            Case Else
        End Select

        ' The general disable comes first so that the Gathered branch below can re-enable the
        ' gathers box and have the final say.
        If udtStyleText.MidriffStyle <> "Gathered" And udtStyleText.HemlineTreatment <> "Ruffle" Then
            cmbRuffleGathers.Enabled = False
        End If

        ' Midriff button 2 is enabled for any belt before the style switch; a Gathered peplum then
        ' disables it again.
        If udtStyle.BeltedFront = True Or udtStyle.BeltedBack = True Then
            MidriffBtns(2).Enabled = True
        End If

        Select Case udtStyleText.PeplumStyle
            ' Waistband clears both belt flags and their checkboxes and locks them, so no belt
            ' stays set with this style.
            Case "Waistband"
                EnableHemTreatment(False)
                chkBeltBack.Enabled = False
                chkBeltFront.Enabled = False
                chkBeltBack.Checked = False
                chkBeltFront.Checked = False
                udtStyle.BeltedBack = False
                udtStyle.BeltedFront = False
            Case "Handkerchief", "Graduated"
                ' Handkerchief and Graduated also lock the back closures in addition to the
                ' treatment lock.
                EnableBackClosures(False)
                EnableHemTreatment(False)
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True
            Case "Petal", "Flounce", "Split", "Shirred", "Pleated", "Scarf Hem"
                EnableHemTreatment(False)
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True
            Case "Straight"
                ' Only Straight hands the treatment choices back to EnableHemlineTreatmentByStyle,
                ' and only when SetHemTreatmentOptions is not running.
                If gbSetHemTreatment = False Then EnableHemlineTreatmentByStyle()
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True
            Case "Gathered"
                ' Gathered locks all treatments, then reopens buttons 0 and 1. Any treatment above
                ' 1 falls back to 0, None, and its button is checked.
                EnableHemTreatment(False)
                HemBtns(0).Enabled = True
                HemBtns(1).Enabled = True
                If udtStyle.HemlineTreatment > 1 Then
                    udtStyle.HemlineTreatment = 0
                    udtStyleText.HemlineTreatment = "None"
                    HemBtns(udtStyle.HemlineTreatment).Checked = True
                End If
                MidriffBtns(2).Enabled = False
                chkBeltBack.Enabled = True
                chkBeltFront.Enabled = True
                cmbRuffleGathers.Enabled = True
        End Select

    End Sub

    ''' <summary>
    ''' Sets panel, pant, dart, midriff, yoke, raise-waist and blousing options for a jumpsuit
    ''' according to the sleeve style label and the upper length code.
    ''' </summary>
    Friend Sub SetJumpsuitBodiceLengthOptions()

        Try
            ' Raise-waist and blousing start disabled, and blousing is reset to 0 on every call.
            ' Only the length branches re-enable them; length 1 re-enables the blousing box with
            ' its value still 0.
            cmbRaiseWaistline.Enabled = False

            cmbBlousing.Enabled = False
            udtSetting.Blousing = 0
            cmbBlousing.Text = "0"

            ' The panel code is read before the branches below can set it to 0. A panel cleared
            ' later in this call therefore leaves the inset buttons and ruching as they were.
            If udtStyle.PanelStyle = 0 Then
                InsetPanelBtns(1).Enabled = False
                InsetPanelBtns(2).Enabled = False
                chkRuching.Enabled = False
                chkRuching.Checked = False
                udtStyle.Ruching = False
            End If

            'panel, pant styles by sleeve style
            Select Case udtStyleText.UStyle
                Case "Classic"
                    PanelStyleBtns(0).Enabled = True
                    PanelStyleBtns(1).Enabled = True
                    PanelStyleBtns(2).Enabled = True
                ' Dolman and Kimono lose panel style 2, and a current 2 falls back to 0, None.
                ' Other sleeve labels leave the panel buttons unchanged here.
                Case "Dolman", "Kimono"
                    PanelStyleBtns(0).Enabled = True
                    PanelStyleBtns(1).Enabled = True
                    PanelStyleBtns(2).Enabled = False
                    If udtStyle.PanelStyle = 2 Then
                        udtStyle.PanelStyle = 0
                        udtStyleText.PanelStyle = "None"
                        PanelStyleBtns(udtStyle.PanelStyle).Checked = True
                    End If
                Case Else
            End Select
            'enable all jp pant styles and straight-legged
            'disable midriff styles
            EnableJumpsuitPantStyles()
            EnableMidriffStyles(False)

            Select Case udtStyle.ULength
                ' Length 0 disables the jumpsuit bodices and re-derives the necklines unless a
                ' neckline routine is part way through a change. It also removes panels by forcing
                ' panel style 0.
                Case 0
                    EnableYokesByStyle()
                    EnableJumpsuitBodices(False)
                    If gbSetFrontNeck = False Then EnableFrontNecklinesByStyle()
                    If gbSetBackNeck = False Then EnableBackNecklinesByStyle()
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    EnableWaistFitByStyle()
                    PanelStyleBtns(0).Enabled = False
                    PanelStyleBtns(1).Enabled = False
                    PanelStyleBtns(2).Enabled = False
                    PanelStyleBtns(0).Checked = True
                    udtStyle.PanelStyle = 0
                    udtStyleText.PanelStyle = "None"
                    ' At length 0, front darts 1 and 2 are offered while front darts 11 and 13 and
                    ' back dart 4 are not; length 1 enables all five.
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UFDartBtns(13).Enabled = False
                    UFDartBtns(11).Enabled = False
                    UBDartBtns(4).Enabled = False
                Case 1
                    EnableJumpsuitBodices(True)
                    'if anything has a seam in it
                    'jp bodice must be long
                    EnableYokesByStyle()
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    EnableWaistFitByStyle()
                    UFDartBtns(1).Enabled = True
                    UFDartBtns(13).Enabled = True
                    UFDartBtns(11).Enabled = True
                    UFDartBtns(2).Enabled = True
                    UBDartBtns(4).Enabled = True
                    cmbRaiseWaistline.Enabled = False
                    cmbBlousing.Enabled = True
                Case 2
                    ' Lengths 2 and 3 allow at most one torso dart per side. A larger count is
                    ' reset to 0 before the torso dart routines run, so those routines see the
                    ' reduced count.
                    If udtStyle.NumFTorsoDarts > 1 Then udtStyle.NumFTorsoDarts = 0
                    If udtStyle.NumBTorsoDarts > 1 Then udtStyle.NumBTorsoDarts = 0
                    EnableJumpsuitBodices(True)
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    ' Among the jumpsuit lengths, only length 2 enables midriff styles; yokes are
                    ' disabled for both length 2 and length 3.
                    EnableMidriffStyles(True)
                    'when norm and dress comp dp, can only yoke back
                    EnableYokes(False)
                    ChangeRaiseWaistline()
                    EnableWaistFitByStyle()
                    UFDartBtns(13).Enabled = False
                    UFDartBtns(11).Enabled = False
                    UFDartBtns(2).Enabled = False
                    UBDartBtns(4).Enabled = False
                    cmbRaiseWaistline.Enabled = True
                    cmbBlousing.Enabled = False
                    udtSetting.Blousing = 0
                    cmbBlousing.Text = "0"
                Case 3
                    If udtStyle.NumFTorsoDarts > 1 Then udtStyle.NumFTorsoDarts = 0
                    If udtStyle.NumBTorsoDarts > 1 Then udtStyle.NumBTorsoDarts = 0
                    EnableJumpsuitBodices(True)
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    EnableYokes(False)
                    ChangeRaiseWaistline()
                    EnableWaistFitByStyle()
                    ' Unlike length 2, length 3 leaves front dart button 11 as the by-style
                    ' routines set it.
                    UFDartBtns(13).Enabled = False
                    UFDartBtns(2).Enabled = False
                    UBDartBtns(4).Enabled = False
                    cmbRaiseWaistline.Enabled = True
                    cmbBlousing.Enabled = False
                    udtSetting.Blousing = 0
                    cmbBlousing.Text = "0"
            End Select

            ' Front neckline 14 rules out front darts 6 and 7, and a selected 6 or 7 is replaced
            ' via ResetFrontDartOption.
            If udtStyle.FNeckline = 14 Then
                UFDartBtns(6).Enabled = False
                UFDartBtns(7).Enabled = False
                If udtStyle.FDarts = 6 Or udtStyle.FDarts = 7 Then
                    ResetFrontDartOption()
                End If
            End If

            ' The branches above only disable button 2; this check also replaces a selected front
            ' dart 2.
            If udtStyle.ULength = 2 Or udtStyle.ULength = 3 Then
                UFDartBtns(2).Enabled = False
                If udtStyle.FDarts = 2 Then
                    ResetFrontDartOption()
                End If
            End If

        Catch ex As Exception
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Sets panel, skirt style, midriff, yoke, waist, dart, raise-waist and blousing options for a
    ''' dress according to the sleeve style label and the upper length code.
    ''' </summary>
    Friend Sub SetDressBodiceLengthOptions()

        Try
            cmbRaiseWaistline.Enabled = False
            ' The waist pleat boxes start enabled; only length 3 below clears and disables them.
            chkFWaistPleats.Enabled = True
            chkBWaistPleats.Enabled = True

            If udtStyle.PanelStyle = 0 Then
                InsetPanelBtns(1).Enabled = False
                InsetPanelBtns(2).Enabled = False
                chkRuching.Enabled = False
                chkRuching.Checked = False
                udtStyle.Ruching = False
            End If

            'panel, pant styles by sleeve style
            Select Case udtStyleText.UStyle
                ' Unlike the jumpsuit routine, this one leaves panel button 0 unchanged.
                Case "Classic"
                    PanelStyleBtns(1).Enabled = True
                    PanelStyleBtns(2).Enabled = True
                Case "Dolman", "Kimono"
                    PanelStyleBtns(1).Enabled = True
                    PanelStyleBtns(2).Enabled = False
                    If udtStyle.PanelStyle = 2 Then
                        udtStyle.PanelStyle = 0
                        udtStyleText.PanelStyle = "None"
                        PanelStyleBtns(udtStyle.PanelStyle).Checked = True
                    End If
                Case Else
            End Select
            'enable all skirt styles
            udtStyle.LStyle = 1
            ' Together with the code assignment just above, every call resets the skirt style to
            ' Classic and selects it in the list before any length branch reads LStyle.
            udtStyleText.LStyle = "Classic"
            lstSkirtStyles.SelectedItem = udtStyleText.LStyle

            ' Skirt yoke styles are disabled for every dress length.
            EnableSkirtYokeStyles(False)

            Select Case udtStyle.ULength
                ' Length 1 disables midriff styles and both dress waist groups, and re-enables the
                ' blousing box.
                Case 1
                    EnableMidriffStyles(False)
                    EnableFrontDressWaistStyles(False)
                    EnableBackDressWaistStyles(False)
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    EnableWaistFitByStyle()
                    EnableYokesByStyle()
                    cmbRaiseWaistline.Enabled = False
                    cmbBlousing.Enabled = True
                Case 4
                    'changing dress style
                    'comp dp-blousing option comes back as compound bodice
                    'changes darts from one component to another
                    'changes lengths of those darts
                    'allows only a back, straight yoke when dp selected
                    EnableYokesByStyle()
                    EnableWaistFitByStyle()
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    ChangeRaiseWaistline()
                    ' At length 4, front dart 11 or 13 rules out the front dress waist styles and
                    ' back dart 4 rules out the back ones; otherwise both groups are offered.
                    Select Case udtStyle.FDarts
                        Case 11, 13
                            EnableFrontDressWaistStyles(False)
                        Case Else
                            EnableFrontDressWaistStyles(True)
                    End Select
                    Select Case udtStyle.BDarts
                        Case 4
                            EnableBackDressWaistStyles(False)
                        Case Else
                            EnableBackDressWaistStyles(True)
                    End Select
                    UFDartBtns(2).Enabled = True
                    cmbRaiseWaistline.Enabled = True
                    cmbBlousing.Enabled = False
                    udtSetting.Blousing = 0
                    cmbBlousing.Text = "0"
                    ' The waist dart counts are copied from the torso counts after the torso dart
                    ' routines have run, so both pairs agree for this length.
                    udtStyle.NumFWaistDarts = udtStyle.NumFTorsoDarts
                    udtStyle.NumBWaistDarts = udtStyle.NumBTorsoDarts
                Case 2
                    ' As in the jumpsuit routine, lengths 2 and 3 allow at most one torso dart per
                    ' side.
                    If udtStyle.NumFTorsoDarts > 1 Then udtStyle.NumFTorsoDarts = 0
                    If udtStyle.NumBTorsoDarts > 1 Then udtStyle.NumBTorsoDarts = 0
                    EnableYokes(False)
                    EnableWaistFitByStyle()
                    EnableMidriffStyles(True)
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    ChangeRaiseWaistline()
                    ' Waist fit 2 is not allowed at length 2, and a current 2 falls back to 1,
                    ' Fitted.
                    WaistFitBtns(2).Enabled = False
                    If udtStyle.WaistFit = 2 Then
                        udtStyle.WaistFit = 1
                        udtStyleText.WaistFit = "Fitted"
                        WaistFitBtns(udtStyle.WaistFit).Checked = True
                    End If
                    UFDartBtns(2).Enabled = False
                    If udtStyle.FDarts = 2 Then
                        ResetFrontDartOption()
                    End If
                    ' Torso dart buttons 0 and 1 on both sides are forced on after the by-style
                    ' routines, overriding whatever those routines set.
                    FTorsoDartBtns(0).Enabled = True
                    BTorsoDartBtns(0).Enabled = True
                    FTorsoDartBtns(1).Enabled = True
                    BTorsoDartBtns(1).Enabled = True
                    cmbRaiseWaistline.Enabled = True
                    cmbBlousing.Enabled = False
                    udtSetting.Blousing = 0
                    cmbBlousing.Text = "0"
                Case 3
                    If udtStyle.NumFTorsoDarts > 1 Then udtStyle.NumFTorsoDarts = 0
                    If udtStyle.NumBTorsoDarts > 1 Then udtStyle.NumBTorsoDarts = 0
                    EnableYokes(False)
                    EnableFrontTorsoDartsByStyle()
                    EnableBackTorsoDartsByStyle()
                    ChangeRaiseWaistline()
                    EnableWaistFitByStyle()
                    ' At length 3, skirt style 2 falls back to 1, Classic.
                    Select Case udtStyle.LStyle
                        Case 2
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                            lstSkirtStyles.SelectedItem = udtStyleText.LStyle
                    End Select
                    UFDartBtns(2).Enabled = False
                    If udtStyle.FDarts = 2 Then
                        ResetFrontDartOption()
                    End If
                    ' At length 3, front darts 3, 11 and 13 rule out the front dress waist styles,
                    ' one more code than at length 4.
                    Select Case udtStyle.FDarts
                        Case 3, 11, 13
                            EnableFrontDressWaistStyles(False)
                        Case Else
                            EnableFrontDressWaistStyles(True)
                    End Select
                    Select Case udtStyle.BDarts
                        Case 4
                            EnableBackDressWaistStyles(False)
                        Case Else
                            EnableBackDressWaistStyles(True)
                    End Select
                    ' These checks run after the dart-based choice, so a panel style, or an
                    ' Infinity, Twist or Deco label, always ends with both waist groups disabled.
                    If udtStyle.PanelStyle > 0 Then
                        EnableFrontDressWaistStyles(False)
                        EnableBackDressWaistStyles(False)
                    End If
                    Select Case udtStyleText.UStyle
                        Case "Infinity", "Twist", "Deco"
                            EnableFrontDressWaistStyles(False)
                            EnableBackDressWaistStyles(False)
                    End Select
                    ' Waist pleats are cleared in the checkboxes and in the state together, so the
                    ' stored flags are not left set while their boxes are locked.
                    chkFWaistPleats.Enabled = False
                    chkFWaistPleats.Checked = False
                    udtStyle.FWaistPleats = False
                    chkBWaistPleats.Enabled = False
                    chkBWaistPleats.Checked = False
                    udtStyle.BWaistPleats = False
                    Select Case udtStyle.FDarts
                        'waistband with 2+ dart, no flare
                        Case 13
                            ' Front dart 13 also locks the torso darts on both sides, passing 2 as
                            ' the second argument.
                            EnableFrontDressWaistStyles(False)
                            EnableFrontTorsoDarts(False, 2)
                            EnableBackTorsoDarts(False, 2)
                    End Select
                    cmbRaiseWaistline.Enabled = True
                    cmbBlousing.Enabled = False
                    udtSetting.Blousing = 0
                    cmbBlousing.Text = "0"
                    'waistband with dart
                    If udtStyleText.UStyle = "Strapped" Then UFDartBtns(2).Enabled = False
            End Select

            ' Classic, Sleeveless and Tee Shirt get both dart groups enabled after the length
            ' branch. At length 4, dart 11 is then removed again and replaced if it is selected.
            Select Case udtStyleText.UStyle
                Case "Classic", "Sleeveless", "Tee Shirt"
                    EnableFrontDarts(True)
                    EnableBackDarts(True)
                    Select Case udtStyle.ULength
                        Case 4
                            UFDartBtns(11).Enabled = False
                            If udtStyle.FDarts = 11 Then
                                ResetFrontDartOption()
                            End If
                    End Select
            End Select

            If udtStyle.FNeckline = 14 Then
                UFDartBtns(6).Enabled = False
                UFDartBtns(7).Enabled = False
                If udtStyle.FDarts = 6 Or udtStyle.FDarts = 7 Then
                    ResetFrontDartOption()
                End If
            End If

            ' This check runs last, so any panel style disables the front darts even after the
            ' sleeve-style enable above.
            If udtStyle.PanelStyle > 0 Then
                EnableFrontDarts(False)
            End If

        Catch ex As Exception
            Dim sFunctionName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sFunctionName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Either belt flag puts the bodice into belted mode: midriff styles and belt width are
    ''' enabled, back torso darts are disabled, and the raise-waist value is set to 0 and locked.
    ''' With neither belt set, the by-style back darts return.
    ''' </summary>
    Friend Sub SetBeltBackStyles()

        If udtStyle.BeltedBack = True Or udtStyle.BeltedFront = True Then
            EnableMidriffStyles(True)
            EnableBackTorsoDarts(False, 0)
            cmbBeltWidth.Enabled = True
            cmbRaiseWaistline.Enabled = False
            udtSetting.RaiseWaist = 0
            cmbRaiseWaistline.Text = "0"
        Else
            EnableMidriffStyles(False)
            EnableBackTorsoDartsByStyle()
            cmbBeltWidth.Enabled = False
        End If

        ' When no belt is set, only the Peplum label regains the raise-waist box; other styles
        ' leave it as it was.
        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False Then
            If udtStyleText.UStyle = "Peplum" Then
                cmbRaiseWaistline.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Front counterpart of SetBeltBackStyles. Back torso darts are re-derived by style on every
    ''' call, whichever belts are set.
    ''' </summary>
    Friend Sub SetBeltFrontStyles()

        EnableBackTorsoDartsByStyle()
        ' A front belt removes front darts 1 and 2, and a current 1 or 2 becomes 4, Shoulder. The
        ' code is set before it is used as the button index.
        If udtStyle.BeltedFront = True Then
            UFDartBtns(1).Enabled = False
            UFDartBtns(2).Enabled = False
            Select Case udtStyle.FDarts
                Case 1, 2
                    udtStyle.FDarts = 4
                    udtStyleText.FDarts = "Shoulder"
                    UFDartBtns(udtStyle.FDarts).Checked = True
            End Select
        Else
            ' Without a front belt, the front darts are re-derived by style.
            EnableFrontDartsByStyle()
        End If

        ' The test covers both flags, so a back belt on its own also locks the front torso darts
        ' and the raise-waist box here.
        If udtStyle.BeltedBack = True Or udtStyle.BeltedFront = True Then
            EnableMidriffStyles(True)
            EnableFrontTorsoDarts(False, 0)
            cmbBeltWidth.Enabled = True
            cmbRaiseWaistline.Enabled = False
            udtSetting.RaiseWaist = 0
            cmbRaiseWaistline.Text = "0"
        Else
            EnableMidriffStyles(False)
            EnableFrontTorsoDartsByStyle()
            cmbBeltWidth.Enabled = False
        End If

        If udtStyle.BeltedFront = False And udtStyle.BeltedBack = False Then
            If udtStyleText.UStyle = "Peplum" Then
                cmbRaiseWaistline.Enabled = True
            End If
        End If

    End Sub

End Module
