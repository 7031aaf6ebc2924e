' Moves fit-setting values between the settings form controls, the udtDefault record, the working
' globals (udtSetting, udtMeas, udtStyle) and the sloper shell record udtShell.
' SaveFitDefaultGlobals reads the controls into udtDefault, dividing by udtGlobal.dUnits. It then
' pushes those values into the working globals through SetNewFitDefaultsGlobals. Last, for each
' garment type whose save flag is set, it stamps GarmentType and updates or inserts a record.
' ResetFitGarmentDefaultsFormControls runs the other way, multiplying by dUnits.
' OpenFitDefaultsWithSettings refills udtDefault from the working globals according to
' giGarmentType, so the form can display it.
Imports DevExpress.XtraEditors

Module modFitDefaultSaveGlobals

    ''' <summary>
    ''' Runs in three stages: controls into udtDefault, udtDefault into the working globals, then
    ''' record writes per flagged garment type. A CDbl or CInt failure on empty or non-numeric text
    ''' throws, and the Catch reports it. Fields assigned before the failing line are already
    ''' changed in udtDefault, and nothing after it runs, so no globals are updated and no records
    ''' are written.
    ''' </summary>
    Friend Sub SaveFitDefaultGlobals()
        Try
            'gets the settings from displayed form for blouse
            udtDefault.FitNotes = rtfNotes.Text
            ' Dividing by dUnits turns the displayed value into the stored value, and
            ' ResetFitGarmentDefaultsFormControls multiplies it back. For example, with dUnits 2 a
            ' typed 4 is stored as 2 and redisplayed as 4. Because this is Double division, a zero
            ' dUnits gives Infinity or NaN rather than an exception.
            udtDefault.ChestEase = CDbl(cmbChestEase.Text) / udtGlobal.dUnits
            udtDefault.WaistEase = CDbl(cmbWaistEase.Text) / udtGlobal.dUnits
            udtDefault.HipEase = CDbl(cmbHipEase.Text) / udtGlobal.dUnits
            udtDefault.CrotchEase = CDbl(cmbCrotchEase.Text) / udtGlobal.dUnits

            udtDefault.SideArmPoint = CDbl(cmbSideArmPoint.Text) / udtGlobal.dUnits
            udtDefault.SideWaistPoint = CDbl(cmbSideWaistPoint.Text) / udtGlobal.dUnits
            udtDefault.SideHipPoint = CDbl(cmbSideHipPoint.Text) / udtGlobal.dUnits

            udtDefault.ArmDrop = CDbl(cmbArmhole.Text) / udtGlobal.dUnits
            udtDefault.TummyAdj = CDbl(cmbTummyAdj.Text) / udtGlobal.dUnits

            udtDefault.ShoulderHeight = CDbl(cmbShoulderHeight.Text) / udtGlobal.dUnits
            udtDefault.ShoulderLength = CDbl(cmbShoulderLength.Text) / udtGlobal.dUnits
            udtDefault.ShoulderPoint = CDbl(cmbShoulderPoint.Text) / udtGlobal.dUnits

            udtDefault.FNeckDepth = CDbl(cmbFNeckDepth.Text) / udtGlobal.dUnits
            udtDefault.BNeckDepth = CDbl(cmbBNeckDepth.Text) / udtGlobal.dUnits
            udtDefault.NeckWidth = CDbl(cmbNeckWidth.Text) / udtGlobal.dUnits
            udtDefault.NeckPoint = CDbl(cmbNeckPoint.Text) / udtGlobal.dUnits

            udtDefault.DartOverride = CDbl(cmbDartOverride.Text) / udtGlobal.dUnits
            udtDefault.ShldBust = CDbl(cmbShldBustPt.Text) / udtGlobal.dUnits
            udtDefault.BustApex = CDbl(cmbBustPt.Text) / udtGlobal.dUnits

            udtDefault.SSMove = CDbl(cmbSsMove.Text) / udtGlobal.dUnits
            udtDefault.PantHemMove = CDbl(cmbPantHemMove.Text) / udtGlobal.dUnits
            udtDefault.CfDrop = CDbl(cmbCfDrop.Text) / udtGlobal.dUnits
            udtDefault.CbDrop = CDbl(cmbCbDrop.Text) / udtGlobal.dUnits
            udtDefault.SsDrop = CDbl(cmbSsDrop.Text) / udtGlobal.dUnits

            udtDefault.FCrotchExt = CDbl(cmbFCrotchExt.Text) / udtGlobal.dUnits
            udtDefault.BCrotchExt = CDbl(cmbBCrotchExt.Text) / udtGlobal.dUnits
            udtDefault.LowWaist = CDbl(cmbLowWaist.Text) / udtGlobal.dUnits
            udtDefault.HipShape = CDbl(cmbHipShape.Text) / udtGlobal.dUnits
            udtDefault.HipDepth = CDbl(cmbHipDepth.Text) / udtGlobal.dUnits

            ' Spin-edit values are stored without dUnits scaling.
            ' ResetFitGarmentDefaultsFormControls also writes them back unscaled, so the round
            ' trip keeps the same numbers.
            udtDefault.FChestLevel = CDbl(seFArmUpDown.Text)
            udtDefault.BChestLevel = CDbl(seBArmUpDown.Text)
            udtDefault.FChestWidth = CDbl(seFArmLeftRight.Text)
            udtDefault.BChestWidth = CDbl(seBArmLeftRight.Text)

            udtDefault.FCrotchHeight = CDbl(seFPantUpDown.Text)
            udtDefault.FCrotchWidth = CDbl(seFPantLeftRight.Text)
            udtDefault.BCrotchHeight = CDbl(seBPantUpDown.Text)
            udtDefault.BCrotchWidth = CDbl(seBPantLeftRight.Text)

            ' The shell length is stored relative to the measurement Cb, with Cb rounded by CInt.
            ' For example, display 30, dUnits 1 and Cb 16.4 give 30 - 16 = 14. The reset adds Cb
            ' back: CInt(14 + 16.4) = 30.
            udtDefault.ShellFinLength = CDbl(cmbShellLength.Text) / udtGlobal.dUnits - CInt(udtMeas.Cb)
            udtDefault.ShellSleeveLength = CDbl(cmbShellSleeveLength.Text) / udtGlobal.dUnits
            udtDefault.ShellSleeveHemCir = CDbl(cmbShellSleeveHemCir.Text) / udtGlobal.dUnits
            udtDefault.ShellKneeWidth = CDbl(cmbShellKneeWidth.Text) / udtGlobal.dUnits
            udtDefault.ShellKneeDepth = CDbl(cmbShellKneeDepth.Text) / udtGlobal.dUnits
            ' CInt rounds the typed pant length to a whole number before the division. For
            ' example, "30.6" becomes 31 and is then divided by dUnits.
            udtDefault.ShellPantLength = CInt(cmbShellPantLength.Text) / udtGlobal.dUnits
            udtDefault.ShellPantHemCir = CDbl(cmbShellPantHemCir.Text) / udtGlobal.dUnits


            ' The working globals take the new values before any record is written. If a later
            ' write throws, the session still uses the new settings. This call also replaces a
            ' zero HipDepth in udtDefault with 8, so the written records carry 8, not 0.
            SetNewFitDefaultsGlobals()

            ' Temporary defaults use GarmentType 0 and have their own check, update and insert
            ' routines, separate from the per-garment records below.
            If gbSaveDefaults Then              'temp default settings
                ' Each branch sets GarmentType before calling the check and write routines. The
                ' same udtDefault values are written once for every selected type, and the type of
                ' the last branch that ran stays in udtDefault.GarmentType.
                udtDefault.GarmentType = 0
                If CheckforTempFitDefaultsRecord() Then
                    UpdateTempFitDefaults()
                Else
                    SaveTempFitDefaults()
                End If
            End If

            If gbSaveSlopers Then               'Slopers
                udtDefault.GarmentType = gtSloper
                ' Within this module, the shell record is filled from udtDefault only when slopers
                ' are saved, and this happens before the sloper record is written.
                SetSloperOverlayGlobals()
                ' Check first, then update or insert, so an existing record for this type is
                ' overwritten rather than duplicated.
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveBlouses Then               'Blouses
                udtDefault.GarmentType = gtTop
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveDresses Then               'dresses
                udtDefault.GarmentType = gtDress
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveJackets Then               'Jackets
                udtDefault.GarmentType = gtJacket
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveJumpsuits Then             'Jumpsuits
                udtDefault.GarmentType = gtJumpsuit
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSavePants Then                 'Pants
                udtDefault.GarmentType = gtPants
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveSheaths Then               'Sheaths
                udtDefault.GarmentType = gtSheath
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If

            If gbSaveSkirts Then                'Skirts
                udtDefault.GarmentType = gtSkirt
                If CheckforFitDefaultsRecord() Then
                    UpdateFitDefaultsRecord()
                Else
                    SaveFitDefaultsRecord()
                End If
            End If


        Catch ex As Exception
            ' Reflection supplies the running method's name, so GeneralError can report where the
            ' exception arose.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies udtDefault into udtSetting, plus the bust values into udtMeas and WildCut into
    ''' udtStyle. It also derives the front and back split values and the slope globals. Both the
    ''' save path and opening defaults rely on it, so every field it skips keeps its earlier working
    ''' value.
    ''' </summary>
    Friend Sub SetNewFitDefaultsGlobals()
        'used to set globals applicable with save changes from fit settings form or open defaults
        udtSetting.ChestEase = udtDefault.ChestEase
        udtSetting.WaistEase = udtDefault.WaistEase
        udtSetting.HipEase = udtDefault.HipEase
        udtSetting.CrotchEase = udtDefault.CrotchEase

        udtSetting.SideArmPoint = udtDefault.SideArmPoint
        udtSetting.SideWaistPoint = udtDefault.SideWaistPoint
        udtSetting.SideHipPoint = udtDefault.SideHipPoint

        udtSetting.Armdrop = udtDefault.ArmDrop
        ' The single ArmDrop default feeds both Armdrop and ArmDropSetting, so the two start out
        ' equal.
        udtSetting.ArmDropSetting = udtDefault.ArmDrop
        udtSetting.TummyAdj = udtDefault.TummyAdj

        udtSetting.ShoulderLength = udtDefault.ShoulderLength
        udtSetting.ShoulderPoint = udtDefault.ShoulderPoint
        udtSetting.ShoulderHeight = udtDefault.ShoulderHeight
        ' The slopes are recomputed from the current measurement slopes, so udtMeas must already
        ' hold them. For example, FSlope 2 and ShoulderHeight 0.25 give gdFSlope 2.25.
        gdFSlope = udtMeas.FSlope + udtSetting.ShoulderHeight
        gdBSlope = udtMeas.BSlope + udtSetting.ShoulderHeight

        udtSetting.FNeckDepth = udtDefault.FNeckDepth
        udtSetting.BNeckDepth = udtDefault.BNeckDepth
        udtSetting.NeckWidth = udtDefault.NeckWidth
        udtSetting.NeckPoint = udtDefault.NeckPoint
        ' The front neck point is always the negation of NeckPoint, and the back takes NeckPoint
        ' unchanged. For example, 0.5 gives front -0.5 and back 0.5, and -0.5 gives front 0.5 and
        ' back -0.5. Zero gives 0 for both.
        If udtSetting.NeckPoint = 0 Then
            udtSetting.FNeckPoint = 0
            udtSetting.BNeckPoint = 0
        ElseIf udtSetting.NeckPoint > 0 Then
            udtSetting.FNeckPoint = -udtSetting.NeckPoint
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        ElseIf udtSetting.NeckPoint < 0 Then
            udtSetting.FNeckPoint = Math.Abs(udtSetting.NeckPoint)
            udtSetting.BNeckPoint = udtSetting.NeckPoint
        End If
        ' Shoulder point is split the same way as neck point: front = -ShoulderPoint, back =
        ' ShoulderPoint.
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

        udtSetting.DartOverride = udtDefault.DartOverride

        ' The bust depth and apex defaults go into the measurement record, not udtSetting.
        ' OpenFitDefaultsWithSettings reads them back from udtMeas.
        udtMeas.BustDepth = udtDefault.ShldBust
        udtMeas.BustPoint = udtDefault.BustApex

        udtSetting.SSMove = udtDefault.SSMove
        udtSetting.PantHemMove = udtDefault.PantHemMove
        udtSetting.CfDrop = udtDefault.CfDrop
        udtSetting.CbDrop = udtDefault.CbDrop
        udtSetting.SsDrop = udtDefault.SsDrop
        udtSetting.FCrotchExt = udtDefault.FCrotchExt
        udtSetting.BCrotchExt = udtDefault.BCrotchExt

        udtSetting.LowWaist = udtDefault.LowWaist
        udtSetting.HipShape = udtDefault.HipShape
        ' A zero hip depth is treated as unset and replaced by 8 in stored units. The replacement
        ' is written into udtDefault itself, not only into udtSetting.
        If udtDefault.HipDepth = 0 Then udtDefault.HipDepth = 8
        udtSetting.HipDepth = udtDefault.HipDepth
        udtStyle.WildCut = udtDefault.WildCut

        udtSetting.FChestLevel = udtDefault.FChestLevel
        udtSetting.BChestLevel = udtDefault.BChestLevel
        udtSetting.FChestWidth = udtDefault.FChestWidth
        udtSetting.BChestWidth = udtDefault.BChestWidth

        udtSetting.FCrotchHeight = udtDefault.FCrotchHeight
        udtSetting.BCrotchHeight = udtDefault.BCrotchHeight
        udtSetting.FCrotchWidth = udtDefault.FCrotchWidth
        udtSetting.BCrotchWidth = udtDefault.BCrotchWidth

    End Sub


    ''' <summary>
    ''' The reverse of SetNewFitDefaultsGlobals: the working values fill udtDefault for display.
    ''' Each Select copies only the fields relevant to giGarmentType. Fields outside the matched
    ''' groups keep whatever udtDefault already held. For example, a skirt leaves ChestEase and the
    ''' crotch fields unchanged.
    ''' </summary>
    Friend Sub OpenFitDefaultsWithSettings()
        'the udtsetting record is being used to set the udtdefault record that the open settings form displays
        Select Case giGarmentType
            Case gtSloper, gtTop, gtDress, gtJacket, gtJumpsuit, gtSheath  'slopers, blouses, dresses, jackets, jumpsuits, sheaths
                'torso & skirt should be excluded for default garment only
                udtDefault.ChestEase = udtSetting.ChestEase
                udtDefault.SideArmPoint = udtSetting.SideArmPoint
                udtDefault.SideWaistPoint = udtSetting.SideWaistPoint
                udtDefault.SideHipPoint = udtSetting.SideHipPoint
                udtDefault.ArmDrop = udtSetting.Armdrop
                udtDefault.TummyAdj = udtSetting.TummyAdj
                udtDefault.ShoulderHeight = udtSetting.ShoulderHeight
                udtDefault.ShoulderLength = udtSetting.ShoulderLength
                udtDefault.ShoulderPoint = udtSetting.ShoulderPoint
                udtDefault.FNeckDepth = udtSetting.FNeckDepth
                udtDefault.BNeckDepth = udtSetting.BNeckDepth
                udtDefault.NeckWidth = udtSetting.NeckWidth
                udtDefault.NeckPoint = udtSetting.NeckPoint
                udtDefault.DartOverride = udtSetting.DartOverride
                udtDefault.ShldBust = udtMeas.BustDepth
                udtDefault.BustApex = udtMeas.BustPoint
                udtDefault.UFDartLength = udtSetting.UFDartLength
                udtDefault.UBDartLength = udtSetting.UBDartLength
                udtDefault.BShoulderDartLength = udtSetting.BShoulderDartLength
                udtDefault.BackDarts = udtStyle.BDarts
                udtDefault.NumFTorsoDarts = udtStyle.NumFTorsoDarts
                udtDefault.NumBTorsoDarts = udtStyle.NumBTorsoDarts
                udtDefault.BTorsoDartPosition = udtSetting.BTorsoDartPosition
                udtDefault.FChestLevel = udtSetting.FChestLevel
                udtDefault.BChestLevel = udtSetting.BChestLevel
                udtDefault.FChestWidth = udtSetting.FChestWidth
                udtDefault.BChestWidth = udtSetting.BChestWidth
        End Select
        ' Waist and hip ease are copied for every garment type, including skirts and pants.
        udtDefault.WaistEase = udtSetting.WaistEase
        udtDefault.HipEase = udtSetting.HipEase
        Select Case giGarmentType
            Case gtSloper, gtJumpsuit, gtPants  'slopers, jumpsuits, pants
                ' torso/blouse/jacket/dress use waist/hip ease for hiplines/waistline
                udtDefault.CrotchEase = udtSetting.CrotchEase   'pants
                udtDefault.FCrotchExt = udtSetting.FCrotchExt
                udtDefault.BCrotchExt = udtSetting.BCrotchExt
                udtDefault.WildCut = udtStyle.WildCut
                udtDefault.KneeWidth = udtSetting.KneeCir
                ' A zero knee depth defaults to half the side seam plus 3. For example, gdSideseam
                ' 40 gives 23. The value is also written back into udtSetting.
                If udtSetting.KneeDepth = 0 Then udtSetting.KneeDepth = gdSideseam / 2 + 3
                udtDefault.KneeDepth = udtSetting.KneeDepth
                udtDefault.FCrotchHeight = udtSetting.FCrotchHeight
                udtDefault.BCrotchHeight = udtSetting.BCrotchHeight
                udtDefault.FCrotchWidth = udtSetting.FCrotchWidth
                udtDefault.BCrotchWidth = udtSetting.BCrotchWidth
        End Select
        Select Case giGarmentType
            Case gtPants, gtSkirt
                udtDefault.SSMove = udtSetting.SSMove
                udtDefault.PantHemMove = udtSetting.PantHemMove
                udtDefault.CfDrop = udtSetting.CfDrop
                udtDefault.CbDrop = udtSetting.CbDrop
                udtDefault.SsDrop = udtSetting.SsDrop
                udtDefault.LowWaist = udtSetting.LowWaist
                udtDefault.HipShape = udtSetting.HipShape
                udtDefault.FDartPosition = udtSetting.FDartPosition
                udtDefault.BDartPosition = udtSetting.BDartPosition
                udtDefault.NumFWaistDarts = udtStyle.NumFWaistDarts
                udtDefault.NumBWaistDarts = udtStyle.NumBWaistDarts
        End Select
        ' Lower dart lengths and hip depth are copied for every garment type. Hip depth gets the
        ' same zero-to-8 default used by SetNewFitDefaultsGlobals.
        udtDefault.LFDartLength = udtSetting.LFDartLength
        udtDefault.LBDartLength = udtSetting.LBDartLength
        If udtSetting.HipDepth = 0 Then udtSetting.HipDepth = 8
        udtDefault.HipDepth = udtSetting.HipDepth
    End Sub

    ''' <summary>
    ''' Inverse of the read step in SaveFitDefaultGlobals: udtDefault values are multiplied by
    ''' dUnits and shown in the controls. Any failure is reported through GeneralError, and the
    ''' remaining controls keep their previous text.
    ''' </summary>
    Friend Sub ResetFitGarmentDefaultsFormControls()
        Try
            'controls on sSettings.vb
            cmbChestEase.Text = CStr(udtDefault.ChestEase * udtGlobal.dUnits)
            cmbWaistEase.Text = CStr(udtDefault.WaistEase * udtGlobal.dUnits)
            cmbHipEase.Text = CStr(udtDefault.HipEase * udtGlobal.dUnits)
            cmbCrotchEase.Text = CStr(udtDefault.CrotchEase * udtGlobal.dUnits)

            cmbSideArmPoint.Text = CStr(udtDefault.SideArmPoint * udtGlobal.dUnits)
            cmbSideWaistPoint.Text = CStr(udtDefault.SideWaistPoint * udtGlobal.dUnits)
            cmbSideHipPoint.Text = CStr(udtDefault.SideHipPoint * udtGlobal.dUnits)

            cmbArmhole.Text = CStr(udtDefault.ArmDrop * udtGlobal.dUnits)
            cmbTummyAdj.Text = (udtDefault.TummyAdj * udtGlobal.dUnits).ToString()

            cmbShoulderHeight.Text = CStr(udtDefault.ShoulderHeight * udtGlobal.dUnits)
            cmbShoulderLength.Text = CStr(udtDefault.ShoulderLength * udtGlobal.dUnits)
            cmbShoulderPoint.Text = CStr(udtDefault.ShoulderPoint * udtGlobal.dUnits)

            cmbFNeckDepth.Text = CStr(udtDefault.FNeckDepth * udtGlobal.dUnits)
            cmbBNeckDepth.Text = CStr(udtDefault.BNeckDepth * udtGlobal.dUnits)
            cmbNeckWidth.Text = CStr(udtDefault.NeckWidth * udtGlobal.dUnits)
            cmbNeckPoint.Text = CStr(udtDefault.NeckPoint * udtGlobal.dUnits)

            cmbDartOverride.Text = CStr(udtDefault.DartOverride * udtGlobal.dUnits)
            cmbShldBustPt.Text = CStr(udtDefault.ShldBust * udtGlobal.dUnits)
            cmbBustPt.Text = CStr(udtDefault.BustApex * udtGlobal.dUnits)

            cmbSsMove.Text = CStr(udtDefault.SSMove * udtGlobal.dUnits)
            cmbPantHemMove.Text = CStr(udtDefault.PantHemMove * udtGlobal.dUnits)
            cmbCfDrop.Text = CStr(udtDefault.CfDrop * udtGlobal.dUnits)
            cmbCbDrop.Text = CStr(udtDefault.CbDrop * udtGlobal.dUnits)
            cmbSsDrop.Text = CStr(udtDefault.SsDrop * udtGlobal.dUnits)

            cmbFCrotchExt.Text = CStr(udtDefault.FCrotchExt * udtGlobal.dUnits)
            cmbBCrotchExt.Text = CStr(udtDefault.BCrotchExt * udtGlobal.dUnits)

            cmbLowWaist.Text = CStr(udtDefault.LowWaist * udtGlobal.dUnits)
            cmbHipShape.Text = CStr(udtDefault.HipShape * udtGlobal.dUnits)
            cmbHipDepth.Text = CStr(udtDefault.HipDepth * udtGlobal.dUnits)
            ' The check boxes take the Boolean defaults directly, with no unit scaling.
            chkWildCut.Checked = udtDefault.WildCut
            chkZeroEase.Checked = udtDefault.ZeroEase

            ' Spin edits get unscaled values, matching how SaveFitDefaultGlobals reads them.
            seFArmUpDown.Text = CStr(udtDefault.FChestLevel)
            seFArmLeftRight.Text = CStr(udtDefault.FChestWidth)
            seBArmUpDown.Text = CStr(udtDefault.BChestLevel)
            seBArmLeftRight.Text = CStr(udtDefault.BChestWidth)

            seFPantUpDown.Text = CStr(udtDefault.FCrotchHeight)
            seFPantLeftRight.Text = CStr(udtDefault.FCrotchWidth)
            seBPantUpDown.Text = CStr(udtDefault.BCrotchHeight)
            seBPantLeftRight.Text = CStr(udtDefault.BCrotchWidth)

            'controls on sOverlay.vb
            cmbShellLength.Text = CInt(CInt(udtDefault.ShellFinLength + udtMeas.Cb) * udtGlobal.dUnits).ToString()
            ' Sleeve length and hem are rounded to udtGlobal.RoundUnits decimal places rather than
            ' to whole numbers.
            cmbShellSleeveLength.Text = Math.Round(CDbl(udtDefault.ShellSleeveLength * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
            cmbShellSleeveHemCir.Text = Math.Round(CDbl(udtDefault.ShellSleeveHemCir * udtGlobal.dUnits), udtGlobal.RoundUnits).ToString()
            cmbShellKneeWidth.Text = CStr(udtDefault.ShellKneeWidth * udtGlobal.dUnits)
            cmbShellKneeDepth.Text = CStr(udtDefault.ShellKneeDepth * udtGlobal.dUnits)
            ' Pant length and pant hem are displayed as whole numbers after scaling, so any
            ' fractional part of the stored value is lost from the display.
            cmbShellPantLength.Text = CInt(udtDefault.ShellPantLength * udtGlobal.dUnits).ToString()
            cmbShellPantHemCir.Text = CInt(udtDefault.ShellPantHemCir * udtGlobal.dUnits).ToString()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies udtDefault into the shell record. This includes fields that SaveFitDefaultGlobals
    ''' does not read from the form, such as dart lengths, dart positions, dart counts and
    ''' SleeveCapHeight. Those carry whatever udtDefault already holds, for example values set by
    ''' OpenFitDefaultsWithSettings.
    ''' </summary>
    Friend Sub SetSloperOverlayGlobals()
        udtShell.ChestEase = udtDefault.ChestEase
        udtShell.WaistEase = udtDefault.WaistEase
        udtShell.HipEase = udtDefault.HipEase
        udtShell.CrotchEase = udtDefault.CrotchEase
        udtShell.FinLength = udtDefault.ShellFinLength
        udtShell.SleeveLength = udtDefault.ShellSleeveLength
        udtShell.SleeveHem = udtDefault.ShellSleeveHemCir

        udtShell.FNeckDepth = udtDefault.FNeckDepth
        udtShell.BNeckDepth = udtDefault.BNeckDepth
        udtShell.NeckPoint = udtDefault.NeckPoint
        udtShell.NeckWidth = udtDefault.NeckWidth
        udtShell.SleeveCapHeight = udtDefault.SleeveCapHeight
        ' Same front and back split as in SetNewFitDefaultsGlobals: front = -NeckPoint, back =
        ' NeckPoint, and 0 gives 0 for both.
        If udtShell.NeckPoint = 0 Then
            udtShell.FNeckPoint = 0
            udtShell.BNeckPoint = 0
        ElseIf udtShell.NeckPoint > 0 Then
            udtShell.FNeckPoint = -udtShell.NeckPoint
            udtShell.BNeckPoint = udtShell.NeckPoint
        ElseIf udtShell.NeckPoint < 0 Then
            udtShell.FNeckPoint = Math.Abs(udtShell.NeckPoint)
            udtShell.BNeckPoint = udtShell.NeckPoint
        End If

        udtShell.ShoulderLength = udtDefault.ShoulderLength
        udtShell.ShoulderPoint = udtDefault.ShoulderPoint
        udtShell.ShoulderHeight = udtDefault.ShoulderHeight
        ' Shoulder point split for the shell, mirroring the neck point logic above.
        If udtShell.ShoulderPoint = 0 Then
            udtShell.FShoulderPoint = 0
            udtShell.BShoulderPoint = 0
        ElseIf udtShell.ShoulderPoint > 0 Then
            udtShell.FShoulderPoint = -udtShell.ShoulderPoint
            udtShell.BShoulderPoint = udtShell.ShoulderPoint
        ElseIf udtShell.ShoulderPoint < 0 Then
            udtShell.FShoulderPoint = Math.Abs(udtShell.ShoulderPoint)
            udtShell.BShoulderPoint = udtShell.ShoulderPoint
        End If

        ' The shell has only ArmDropSetting; unlike udtSetting, there is no separate Armdrop field
        ' here.
        udtShell.ArmDropSetting = udtDefault.ArmDrop
        udtShell.TummyAdj = udtDefault.TummyAdj

        udtShell.DartOverride = udtDefault.DartOverride
        udtShell.ShldBust = udtDefault.ShldBust
        udtShell.BustApex = udtDefault.BustApex

        udtShell.LFDartLength = udtDefault.LFDartLength
        udtShell.LBDartLength = udtDefault.LBDartLength
        udtShell.UFDartLength = udtDefault.UFDartLength
        udtShell.UBDartLength = udtDefault.UBDartLength
        udtShell.FDartPosition = udtDefault.FDartPosition
        udtShell.BDartPosition = udtDefault.BDartPosition
        udtShell.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        udtShell.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtShell.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtShell.NumFWaistDarts = udtDefault.NumFWaistDarts
        udtShell.NumBWaistDarts = udtDefault.NumBWaistDarts

        udtShell.SideArmPoint = udtDefault.SideArmPoint
        udtShell.SideWaistPoint = udtDefault.SideWaistPoint
        udtShell.SideHipPoint = udtDefault.SideHipPoint

        udtShell.LowWaist = udtDefault.LowWaist
        udtShell.SsMove = udtDefault.SSMove
        udtShell.PantHemMove = udtDefault.PantHemMove
        udtShell.CfDrop = udtDefault.CfDrop
        udtShell.CbDrop = udtDefault.CbDrop
        udtShell.SsDrop = udtDefault.SsDrop

        udtShell.FCrotchExt = udtDefault.FCrotchExt
        udtShell.BCrotchExt = udtDefault.BCrotchExt

        ' HipShape is stored in the shell under LowHipDepth.
        udtShell.LowHipDepth = udtDefault.HipShape
        udtShell.HipDepth = udtDefault.HipDepth

        ' Knee and pant values come from the Shell-prefixed overlay fields, not from KneeWidth and
        ' KneeDepth, which OpenFitDefaultsWithSettings fills.
        udtShell.KneeDepth = udtDefault.ShellKneeDepth
        udtShell.KneeWidth = udtDefault.ShellKneeWidth

        udtShell.PantsFinLength = udtDefault.ShellPantLength
        udtShell.PantsHemCir = udtDefault.ShellPantHemCir

        udtShell.WildCut = udtDefault.WildCut

        ' Chest and crotch spin values reach the shell unscaled, as they were read from the spin
        ' edits.
        udtShell.FChestWidth = udtDefault.FChestWidth
        udtShell.BChestWidth = udtDefault.BChestWidth
        udtShell.FChestLevel = udtDefault.FChestLevel
        udtShell.BChestLevel = udtDefault.BChestLevel

        udtShell.FCrotchHeight = udtDefault.FCrotchHeight
        udtShell.BCrotchHeight = udtDefault.BCrotchHeight
        udtShell.FCrotchWidth = udtDefault.FCrotchWidth
        udtShell.BCrotchWidth = udtDefault.BCrotchWidth

    End Sub

End Module
