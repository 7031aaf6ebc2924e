Imports DevExpress.XtraEditors

''' <summary>
''' Moves the design defaults among udtDefault, the working records udtSetting and udtStyle and the
''' controls of the design tabs of frmDefaults, as modFitDefaultSaveGlobals does for the fit values.
''' </summary>
Module modDesignDefaultSaveGlobals

    ''' <summary>
    ''' Reads the design tabs into udtDefault (display units divided by dUnits), applies them to the
    ''' working settings, then writes one record per garment flag that is set.
    ''' </summary>
    Friend Sub SaveDesignDefaultsGlobals()
        ' Any exception inside jumps straight to the Catch, for example CDbl meeting empty or
        ' non-numeric text. Fields of udtDefault assigned before the failing line keep their new
        ' values and later ones keep their old values. SetNewGlobals and all record writes are
        ' then skipped.
        Try
            ' Each box shows a value in display units, and dividing by udtGlobal.dUnits gives the
            ' stored value. With dUnits 2, the text "5" stores 2.5, and ResetDefaultsFormControls
            ' multiplies by 2 to show "5" again. CDbl parses with the current culture, the same
            ' one CStr uses when the text is written back. These are Double divisions, so a dUnits
            ' of 0 gives Infinity or NaN rather than an error.
            udtDefault.BDartPosition = CDbl(cmbBDartPosition.Text) / udtGlobal.dUnits
            ' The unqualified names are module-level fields, not frmDefaults members. Several of
            ' them, such as cmbBDartPosition, cmbFLDartLength and cmbSeams, are also filled by
            ' LoadPantsControlArrays from frmPants. Each read therefore goes to whichever control
            ' the field was last set to.
            udtDefault.LBDartLength = CDbl(cmbBLDartLength.Text) / udtGlobal.dUnits
            udtDefault.BTorsoDartPosition = CDbl(cmbBTorsoDartPosition.Text) / udtGlobal.dUnits
            udtDefault.UBDartLength = CDbl(cmbBUDartLength.Text) / udtGlobal.dUnits
            udtDefault.CbExtension = CDbl(cmbCbExtension.Text) / udtGlobal.dUnits
            udtDefault.CfExtension = CDbl(cmbCfExtension.Text) / udtGlobal.dUnits
            ' Box and field names do not always match: cmbCollar feeds CollarWidth, cmbFlare feeds
            ' HemFlare, cmbPktBag feeds BagDepth and cmbSeams feeds SeamAll.
            udtDefault.CollarWidth = CDbl(cmbCollar.Text) / udtGlobal.dUnits
            udtDefault.FDartPosition = CDbl(cmbFDartPosition.Text) / udtGlobal.dUnits
            udtDefault.LFDartLength = CDbl(cmbFLDartLength.Text) / udtGlobal.dUnits
            udtDefault.UFDartLength = CDbl(cmbFUDartLength.Text) / udtGlobal.dUnits
            udtDefault.FacingWidth = CDbl(cmbFacings.Text) / udtGlobal.dUnits
            udtDefault.HemFlare = CDbl(cmbFlare.Text) / udtGlobal.dUnits
            udtDefault.FlareDepth = CDbl(cmbFlareDepth.Text) / udtGlobal.dUnits
            udtDefault.HemWidth = CDbl(cmbHemWidth.Text) / udtGlobal.dUnits
            udtDefault.KneeDepth = CDbl(cmbKneeDepth.Text) / udtGlobal.dUnits
            ' cmbKneeWidth is stored here as KneeWidth but reaches the working settings as
            ' udtSetting.KneeCir through SetNewGlobals.
            udtDefault.KneeWidth = CDbl(cmbKneeWidth.Text) / udtGlobal.dUnits
            udtDefault.PantFlare = CDbl(cmbPantFlare.Text) / udtGlobal.dUnits
            udtDefault.BagDepth = CDbl(cmbPktBag.Text) / udtGlobal.dUnits
            udtDefault.PktDepth = CDbl(cmbPktDepth.Text) / udtGlobal.dUnits
            udtDefault.PktOpen = CDbl(cmbPktOpen.Text) / udtGlobal.dUnits
            udtDefault.SeamAll = CDbl(cmbSeams.Text) / udtGlobal.dUnits
            udtDefault.SleeveCapHeight = CDbl(cmbSleeveCapHeight.Text) / udtGlobal.dUnits
            udtDefault.SleeveCuffLength = CDbl(cmbSleeveCuffLength.Text) / udtGlobal.dUnits
            udtDefault.SleeveCuffWidth = CDbl(cmbSleeveCuffWidth.Text) / udtGlobal.dUnits
            udtDefault.SleeveElbowCir = CDbl(cmbSleeveElbowCir.Text) / udtGlobal.dUnits
            udtDefault.SleeveElbowDepth = CDbl(cmbSleeveElbowDepth.Text) / udtGlobal.dUnits
            udtDefault.SleeveHemWidth = CDbl(cmbSleeveHemWidth.Text) / udtGlobal.dUnits
            udtDefault.WaistbandWidth = CDbl(cmbWaistband.Text) / udtGlobal.dUnits
            ' From here on, the boxes are reached through frmDefaults directly. These per-garment
            ' lengths and hems live only in udtDefault. SetNewGlobals copies none of them, so they
            ' change the saved records but not udtSetting or udtStyle.
            udtDefault.PantAnkleLen = CDbl(frmDefaults.cmbPantAnkle.Text) / udtGlobal.dUnits
            udtDefault.PantAnkleHem = CDbl(frmDefaults.cmbPantAnkleHem.Text) / udtGlobal.dUnits
            udtDefault.PantBermudaLen = CDbl(frmDefaults.cmbPantBermuda.Text) / udtGlobal.dUnits
            udtDefault.PantBermudaHem = CDbl(frmDefaults.cmbPantBermudaHem.Text) / udtGlobal.dUnits
            udtDefault.PantCapriLen = CDbl(frmDefaults.cmbPantCapri.Text) / udtGlobal.dUnits
            udtDefault.PantCapriHem = CDbl(frmDefaults.cmbPantCapriHem.Text) / udtGlobal.dUnits
            udtDefault.PantKneeLen = CDbl(frmDefaults.cmbPantKnee.Text) / udtGlobal.dUnits
            udtDefault.PantKneeHem = CDbl(frmDefaults.cmbPantKneeHem.Text) / udtGlobal.dUnits
            udtDefault.PantShortsLen = CDbl(frmDefaults.cmbPantShorts.Text) / udtGlobal.dUnits
            udtDefault.PantShortsHem = CDbl(frmDefaults.cmbPantShortsHem.Text) / udtGlobal.dUnits
            ' SheathShortLen is read from the box named cmbSheathBlouse.
            udtDefault.SheathShortLen = CDbl(frmDefaults.cmbSheathBlouse.Text) / udtGlobal.dUnits
            udtDefault.SheathFloorLen = CDbl(frmDefaults.cmbSheathFloor.Text) / udtGlobal.dUnits
            udtDefault.SheathKneeLen = CDbl(frmDefaults.cmbSheathKnee.Text) / udtGlobal.dUnits
            udtDefault.SheathMaxiLen = CDbl(frmDefaults.cmbSheathMaxi.Text) / udtGlobal.dUnits
            udtDefault.SheathMidiLen = CDbl(frmDefaults.cmbSheathMidi.Text) / udtGlobal.dUnits
            udtDefault.SheathMiniLen = CDbl(frmDefaults.cmbSheathMini.Text) / udtGlobal.dUnits
            udtDefault.SkirtFloorLen = CDbl(frmDefaults.cmbSkirtFloor.Text) / udtGlobal.dUnits
            udtDefault.SkirtKneeLen = CDbl(frmDefaults.cmbSkirtKnee.Text) / udtGlobal.dUnits
            udtDefault.SkirtMaxiLen = CDbl(frmDefaults.cmbSkirtMaxi.Text) / udtGlobal.dUnits
            udtDefault.SkirtMidiLen = CDbl(frmDefaults.cmbSkirtMidi.Text) / udtGlobal.dUnits
            udtDefault.SkirtMiniLen = CDbl(frmDefaults.cmbSkirtMini.Text) / udtGlobal.dUnits
            udtDefault.SleeveElbowHem = CDbl(frmDefaults.cmbSleeveElbowHem.Text) / udtGlobal.dUnits
            udtDefault.SleeveElbowLen = CDbl(frmDefaults.cmbSleeveElbowLen.Text) / udtGlobal.dUnits
            udtDefault.SleeveShortLen = CDbl(frmDefaults.cmbSleeveShort.Text) / udtGlobal.dUnits
            udtDefault.SleeveShortHem = CDbl(frmDefaults.cmbSleeveShortHem.Text) / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrLen = CDbl(frmDefaults.cmbSleeveThree.Text) / udtGlobal.dUnits
            udtDefault.SleeveThreeQtrHem = CDbl(frmDefaults.cmbSleeveThreeHem.Text) / udtGlobal.dUnits
            udtDefault.SleeveWristLen = CDbl(frmDefaults.cmbSleeveWrist.Text) / udtGlobal.dUnits
            udtDefault.SleeveWristHem = CDbl(frmDefaults.cmbSleeveWristHem.Text) / udtGlobal.dUnits

            ' Each button array gives the option number by index. The current value is passed as
            ' the fallback, so a group with nothing checked keeps its earlier option. For example,
            ' if no skirt length button is checked, SkirtLenOption stays as it was. A Nothing
            ' array makes optButtons.Length throw, and the Catch reports it.
            udtDefault.SkirtLenOption = CheckedOption(udtDefault.SkirtLenOption, DSkirtLengthBtns)
            udtDefault.SheathLenOption = CheckedOption(udtDefault.SheathLenOption, DSheathLengthBtns)
            udtDefault.PantLengthOption = CheckedOption(udtDefault.PantLengthOption, DPantLengthBtns)
            udtDefault.SleeveLengthOption = CheckedOption(udtDefault.SleeveLengthOption, DSleeveLengthBtns)
            udtDefault.PantCrotchCut = CheckedOption(udtDefault.PantCrotchCut, DCrotchCutBtns)
            ' FDarts takes the index of the checked button in DFDartBtns, so button position i
            ' stands for dart code i. SetNewGlobals then passes that number on to udtStyle.FDarts.
            udtDefault.FDarts = CheckedOption(udtDefault.FDarts, DFDartBtns)
            udtDefault.WaistFit = CheckedOption(udtDefault.WaistFit, DWaistFitBtns)
            udtDefault.NumFTorsoDarts = CheckedOption(udtDefault.NumFTorsoDarts, DFTorsoDartBtns)
            udtDefault.NumBTorsoDarts = CheckedOption(udtDefault.NumBTorsoDarts, DBTorsoDartBtns)

            ' This runs before any record is written, so the working records take the new values
            ' even if one of the writes below throws. It reads only udtDefault, not the form.
            SetNewGlobals()

            ' Each set flag adds one write. udtDefault.GarmentType is the only field changed
            ' between writes, so every write carries the same values under a different garment
            ' type. With gbSavePants and gbSaveSkirts set, two writes happen, gtPants first and
            ' then gtSkirt, and GarmentType ends as gtSkirt. With no flag set, it keeps its old
            ' value.
            If gbSaveDefaults Then              'temp default settings
                ' GarmentType 0 marks the temporary record. It goes through its own Check, Update
                ' and Save routines rather than the design-defaults ones used for the garment
                ' flags.
                udtDefault.GarmentType = 0
                If CheckforTempDesignDefaultsRecord() Then UpdateTempDesignDefaults() Else SaveTempDesignDefaults()
            End If
            If gbSaveSlopers Then
                ' The garment types are written in this fixed order, sloper through skirt. A
                ' failure in one write skips all the later ones by way of the Catch.
                udtDefault.GarmentType = gtSloper
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveBlouses Then
                udtDefault.GarmentType = gtTop
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveDresses Then
                udtDefault.GarmentType = gtDress
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveJackets Then
                udtDefault.GarmentType = gtJacket
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveJumpsuits Then
                udtDefault.GarmentType = gtJumpsuit
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSavePants Then
                udtDefault.GarmentType = gtPants
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveSheaths Then
                udtDefault.GarmentType = gtSheath
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If
            If gbSaveSkirts Then
                udtDefault.GarmentType = gtSkirt
                If CheckforDesignDefaultsRecord() Then UpdateDesignDefaultsRecord() Else SaveDesignDefaultsRecord()
            End If

        Catch ex As Exception
            ' GetCurrentMethod returns this method's own name, "SaveDesignDefaultsGlobals", which
            ' GeneralError receives together with the exception.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' The number of the checked option of a button array, or iOption when none is checked.
    ''' </summary>
    Private Function CheckedOption(ByVal iOption As Integer, ByVal optButtons() As CheckEdit) As Integer
        ' The scan starts at index 0, so option 0 is a valid result. Arrays numbered from 1 just
        ' leave slot 0 as Nothing.
        For i As Integer = 0 To optButtons.Length - 1
            ' Nothing slots, left for numbers without a button, are skipped. The first checked
            ' button wins: if buttons 2 and 4 were both checked, 2 is returned.
            If optButtons(i) IsNot Nothing AndAlso optButtons(i).Checked Then Return i
        Next
        ' When no button is checked, or the array has no elements, the caller's value comes back
        ' unchanged.
        Return iOption
    End Function

    ''' <summary>
    ''' Copies the design defaults in udtDefault into the working records.
    ''' </summary>
    Friend Sub SetNewGlobals()
        'used to set globals applicable with save changes from design settings form or open defaults
        udtSetting.SeamAll = udtDefault.SeamAll
        ' Measures go into udtSetting and style choices into udtStyle, copied field by field from
        ' udtDefault. SleeveGathers and SleeveFlare are copied even though
        ' SaveDesignDefaultsGlobals does not set them from the form, so they pass on whatever
        ' udtDefault already held.
        udtSetting.HemWidth = udtDefault.HemWidth
        udtSetting.FacingWidth = udtDefault.FacingWidth
        udtSetting.CollarWidth = udtDefault.CollarWidth
        udtSetting.CfExtension = udtDefault.CfExtension
        udtSetting.CbExtension = udtDefault.CbExtension
        udtSetting.FDartPosition = udtDefault.FDartPosition
        udtSetting.BDartPosition = udtDefault.BDartPosition
        udtSetting.BTorsoDartPosition = udtDefault.BTorsoDartPosition
        udtSetting.LFDartLength = udtDefault.LFDartLength
        udtSetting.LBDartLength = udtDefault.LBDartLength
        udtSetting.UFDartLength = udtDefault.UFDartLength
        udtSetting.UBDartLength = udtDefault.UBDartLength
        udtSetting.SleeveCapHeight = udtDefault.SleeveCapHeight
        udtSetting.SleeveGathers = udtDefault.SleeveGathers
        udtSetting.SleeveFlare = udtDefault.SleeveFlare
        udtSetting.SleeveHemWidth = udtDefault.SleeveHemWidth
        udtSetting.SleeveElbowCir = udtDefault.SleeveElbowCir
        udtSetting.SleeveElbowDepth = udtDefault.SleeveElbowDepth
        udtSetting.SleeveCuffWidth = udtDefault.SleeveCuffWidth
        udtSetting.SleeveCuffLength = udtDefault.SleeveCuffLength
        udtSetting.PktDepth = udtDefault.PktDepth
        udtSetting.PktOpen = udtDefault.PktOpen
        udtSetting.BagDepth = udtDefault.BagDepth
        udtSetting.PantFlare = udtDefault.PantFlare
        udtSetting.KneeDepth = udtDefault.KneeDepth
        udtSetting.HemFlare = udtDefault.HemFlare
        udtSetting.FlareDepth = udtDefault.FlareDepth
        udtSetting.WaistbandWidth = udtDefault.WaistbandWidth
        ' The names differ here: udtDefault.KneeWidth feeds udtSetting.KneeCir, and
        ' OpenDesignDefaultsWithSettings copies it back the same way.
        udtSetting.KneeCir = udtDefault.KneeWidth
        ' From here on, the targets are in udtStyle rather than udtSetting. These are option
        ' numbers produced by CheckedOption, not measures.
        udtStyle.FDarts = udtDefault.FDarts
        udtStyle.NumFTorsoDarts = udtDefault.NumFTorsoDarts
        udtStyle.NumBTorsoDarts = udtDefault.NumBTorsoDarts
        udtStyle.WaistFit = udtDefault.WaistFit
        ' Names differ between the records: SleeveLengthOption becomes SleeveLenOption,
        ' PantLengthOption becomes PantLenOption, and further down PantCrotchCut becomes
        ' CrotchCut.
        udtStyle.SleeveLenOption = udtDefault.SleeveLengthOption
        udtStyle.SkirtLenOption = udtDefault.SkirtLenOption
        udtStyle.SheathLenOption = udtDefault.SheathLenOption
        udtStyle.PantLenOption = udtDefault.PantLengthOption
        udtStyle.CrotchCut = udtDefault.PantCrotchCut
    End Sub

    ''' <summary>
    ''' The working records set the udtDefault record that the open defaults form displays.
    ''' </summary>
    Friend Sub OpenDesignDefaultsWithSettings()
        ' This mirrors SetNewGlobals, copying the same fields the other way. Running one and then
        ' the other leaves both sides holding equal values for these fields. Per-garment lengths
        ' such as PantAnkleLen are not touched, so they keep whatever udtDefault already held.
        udtDefault.SeamAll = udtSetting.SeamAll
        udtDefault.HemWidth = udtSetting.HemWidth
        udtDefault.FacingWidth = udtSetting.FacingWidth
        udtDefault.CollarWidth = udtSetting.CollarWidth
        udtDefault.CfExtension = udtSetting.CfExtension
        udtDefault.CbExtension = udtSetting.CbExtension
        udtDefault.FDartPosition = udtSetting.FDartPosition
        udtDefault.BDartPosition = udtSetting.BDartPosition
        udtDefault.BTorsoDartPosition = udtSetting.BTorsoDartPosition
        udtDefault.LFDartLength = udtSetting.LFDartLength
        udtDefault.LBDartLength = udtSetting.LBDartLength
        udtDefault.UFDartLength = udtSetting.UFDartLength
        udtDefault.UBDartLength = udtSetting.UBDartLength
        udtDefault.SleeveCapHeight = udtSetting.SleeveCapHeight
        udtDefault.SleeveGathers = udtSetting.SleeveGathers
        udtDefault.SleeveFlare = udtSetting.SleeveFlare
        udtDefault.SleeveHemWidth = udtSetting.SleeveHemWidth
        udtDefault.SleeveElbowCir = udtSetting.SleeveElbowCir
        udtDefault.SleeveElbowDepth = udtSetting.SleeveElbowDepth
        udtDefault.SleeveCuffWidth = udtSetting.SleeveCuffWidth
        udtDefault.SleeveCuffLength = udtSetting.SleeveCuffLength
        udtDefault.PktDepth = udtSetting.PktDepth
        udtDefault.PktOpen = udtSetting.PktOpen
        udtDefault.BagDepth = udtSetting.BagDepth
        udtDefault.PantFlare = udtSetting.PantFlare
        udtDefault.KneeDepth = udtSetting.KneeDepth
        udtDefault.HemFlare = udtSetting.HemFlare
        udtDefault.FlareDepth = udtSetting.FlareDepth
        udtDefault.WaistbandWidth = udtSetting.WaistbandWidth
        ' KneeCir goes back into KneeWidth, the field that cmbKneeWidth is read into and shown
        ' from.
        udtDefault.KneeWidth = udtSetting.KneeCir
        ' The style options come from udtStyle. ResetDefaultsFormControls sets only the text
        ' boxes, so these options are not pushed back onto any buttons there.
        udtDefault.FDarts = udtStyle.FDarts
        udtDefault.NumFTorsoDarts = udtStyle.NumFTorsoDarts
        udtDefault.NumBTorsoDarts = udtStyle.NumBTorsoDarts
        udtDefault.WaistFit = udtStyle.WaistFit
        udtDefault.SleeveLengthOption = udtStyle.SleeveLenOption
        udtDefault.SkirtLenOption = udtStyle.SkirtLenOption
        udtDefault.SheathLenOption = udtStyle.SheathLenOption
        udtDefault.PantLengthOption = udtStyle.PantLenOption
        udtDefault.PantCrotchCut = udtStyle.CrotchCut
    End Sub

    ''' <summary>
    ''' Inverse of the form read in SaveDesignDefaultsGlobals: stored values times dUnits.
    ''' </summary>
    Friend Sub ResetDefaultsFormControls()
        ' Any exception stops the remaining boxes from being set and is reported through
        ' GeneralError, while boxes already set keep their new text. For example, Math.Round
        ' throws when RoundUnits is outside 0 to 15.
        Try
            ' The box shows the stored value times dUnits, rounded to RoundUnits decimals. With
            ' BDartPosition 1.25, dUnits 2 and RoundUnits 1, it shows "2.5". Math.Round rounds
            ' half to even by default, so 0.25 at one decimal shows "0.2", not "0.3". The save
            ' divides without rounding, so a value typed with more decimals than RoundUnits is
            ' stored in full but shown shortened.
            cmbBDartPosition.Text = CStr(Math.Round(udtDefault.BDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbBLDartLength.Text = CStr(Math.Round(udtDefault.LBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbBTorsoDartPosition.Text = CStr(Math.Round(udtDefault.BTorsoDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbBUDartLength.Text = CStr(Math.Round(udtDefault.UBDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbCbExtension.Text = CStr(Math.Round(udtDefault.CbExtension * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbCfExtension.Text = CStr(Math.Round(udtDefault.CfExtension * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbCollar.Text = CStr(Math.Round(udtDefault.CollarWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbFDartPosition.Text = CStr(Math.Round(udtDefault.FDartPosition * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbFLDartLength.Text = CStr(Math.Round(udtDefault.LFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbFUDartLength.Text = CStr(Math.Round(udtDefault.UFDartLength * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbFacings.Text = CStr(Math.Round(udtDefault.FacingWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbFlare.Text = CStr(Math.Round(udtDefault.HemFlare * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbFlareDepth.Text = CStr(Math.Round(udtDefault.FlareDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbHemWidth.Text = CStr(Math.Round(udtDefault.HemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbKneeDepth.Text = CStr(Math.Round(udtDefault.KneeDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbKneeWidth.Text = CStr(Math.Round(udtDefault.KneeWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbPantFlare.Text = CStr(Math.Round(udtDefault.PantFlare * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbPktBag.Text = CStr(Math.Round(udtDefault.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbPktDepth.Text = CStr(Math.Round(udtDefault.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbPktOpen.Text = CStr(Math.Round(udtDefault.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSeams.Text = CStr(Math.Round(udtDefault.SeamAll * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSleeveCapHeight.Text = CStr(Math.Round(udtDefault.SleeveCapHeight * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSleeveCuffLength.Text = CStr(Math.Round(udtDefault.SleeveCuffLength * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSleeveCuffWidth.Text = CStr(Math.Round(udtDefault.SleeveCuffWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSleeveElbowCir.Text = CStr(Math.Round(udtDefault.SleeveElbowCir * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSleeveElbowDepth.Text = CStr(Math.Round(udtDefault.SleeveElbowDepth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbSleeveHemWidth.Text = CStr(Math.Round(udtDefault.SleeveHemWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            cmbWaistband.Text = CStr(Math.Round(udtDefault.WaistbandWidth * udtGlobal.dUnits, udtGlobal.RoundUnits))
            ' These lengths and hems are written through frmDefaults, matching how
            ' SaveDesignDefaultsGlobals reads them. The boxes above go through the shared module
            ' fields instead.
            frmDefaults.cmbPantAnkle.Text = CStr(Math.Round(udtDefault.PantAnkleLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantAnkleHem.Text = CStr(Math.Round(udtDefault.PantAnkleHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantBermuda.Text = CStr(Math.Round(udtDefault.PantBermudaLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantBermudaHem.Text = CStr(Math.Round(udtDefault.PantBermudaHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantCapri.Text = CStr(Math.Round(udtDefault.PantCapriLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantCapriHem.Text = CStr(Math.Round(udtDefault.PantCapriHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantKnee.Text = CStr(Math.Round(udtDefault.PantKneeLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantKneeHem.Text = CStr(Math.Round(udtDefault.PantKneeHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantShorts.Text = CStr(Math.Round(udtDefault.PantShortsLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbPantShortsHem.Text = CStr(Math.Round(udtDefault.PantShortsHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSheathBlouse.Text = CStr(Math.Round(udtDefault.SheathShortLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSheathFloor.Text = CStr(Math.Round(udtDefault.SheathFloorLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSheathKnee.Text = CStr(Math.Round(udtDefault.SheathKneeLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSheathMaxi.Text = CStr(Math.Round(udtDefault.SheathMaxiLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSheathMidi.Text = CStr(Math.Round(udtDefault.SheathMidiLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSheathMini.Text = CStr(Math.Round(udtDefault.SheathMiniLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSkirtFloor.Text = CStr(Math.Round(udtDefault.SkirtFloorLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSkirtKnee.Text = CStr(Math.Round(udtDefault.SkirtKneeLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSkirtMaxi.Text = CStr(Math.Round(udtDefault.SkirtMaxiLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSkirtMidi.Text = CStr(Math.Round(udtDefault.SkirtMidiLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSkirtMini.Text = CStr(Math.Round(udtDefault.SkirtMiniLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveElbowHem.Text = CStr(Math.Round(udtDefault.SleeveElbowHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveElbowLen.Text = CStr(Math.Round(udtDefault.SleeveElbowLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveShort.Text = CStr(Math.Round(udtDefault.SleeveShortLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveShortHem.Text = CStr(Math.Round(udtDefault.SleeveShortHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveThree.Text = CStr(Math.Round(udtDefault.SleeveThreeQtrLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveThreeHem.Text = CStr(Math.Round(udtDefault.SleeveThreeQtrHem * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveWrist.Text = CStr(Math.Round(udtDefault.SleeveWristLen * udtGlobal.dUnits, udtGlobal.RoundUnits))
            frmDefaults.cmbSleeveWristHem.Text = CStr(Math.Round(udtDefault.SleeveWristHem * udtGlobal.dUnits, udtGlobal.RoundUnits))

        Catch ex As Exception
            ' The failure is reported under the name "ResetDefaultsFormControls".
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
