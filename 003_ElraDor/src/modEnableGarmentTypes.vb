''' <summary>
''' Brings the style-entry form and the shared style records into line with the chosen garment type
''' and style. ResetStructures returns udtStyle, udtStyleText and the per-style fitting values in
''' udtSetting to their defaults, then applies overrides for the current giGarmentType. ResetStyles
''' re-enables each option group for the current style, and skips any group whose gbSet flag is
''' True. For accessories, AccessoriesFactorySettings seeds the sizes, EnableAccessories enables and
''' fills the matching size combos, and EnableAccessoriesForSummary records the same on/off flags
''' without using the form. The sloper routines do the same job for the Fitting Top, Fitting Skirt
''' and Fitting Pants templates, and gbLoadStyle keeps a loaded style's name, views and notes.
''' </summary>
Module modEnableGarmentTypes
    '9/29/09 Rewrote for SetGarmentType
    '1/8/12 Added SetAccessories
    '6/8/18 Converted to version 7
    '7/18/18  Checked version 7 and added documentation
    Friend Sub ResetStyles()
        ' Re-runs every style enabler in a fixed order for the current garment type.
        ' EnableUpperStyleSettings runs once before the sheath length change and initial settings,
        ' and again after the neckline lists are reloaded. Any exception goes to GeneralError with
        ' this method's name, and every enabler after the failing one is skipped.
        Try
            AllFormSettings.EnableUpperStyleSettings()
            ' The finished sheath length changes only for tops, only when a length change is
            ' pending, and never while a saved style is loading.
            If Not gbLoadStyle And gbLengthChanged And giGarmentType = gtTop Then ChangeFinishedSheathLength(1)
            AllFormSettings.EnableInitialStyleSettings()
            SetComboShoulderLength()
            LoadFrontNecklinesListBox()
            LoadBackNecklinesListBox()

            AllFormSettings.EnableUpperStyleSettings()
            AllFormSettings.EnableNeckShape()
            AllFormSettings.EnableYokes(False)
            ' When a gbSet flag is True, its ByStyle enabler is skipped, so that dart, neckline,
            ' closure or hem group keeps its current state instead of being re-derived from the
            ' style.
            If Not gbSetFrontDarts Then EnableFrontDartsByStyle()
            If Not gbSetBackDarts Then EnableBackDartsByStyle()

            If Not gbSetFrontNeck Then EnableFrontNecklinesByStyle()
            If Not gbSetBackNeck Then EnableBackNecklinesByStyle()
            If Not gbSetFrontClosure Then EnableFrontClosuresByStyle()
            If Not gbSetBackClosure Then EnableBackClosuresByStyle()
            AllFormSettings.EnableShoulderPlacketByStyle()
            EnableArmShapeByStyle()
            EnableWaistFitByStyle()
            EnableYokesByStyle()
            ' Center back shape is handled for tops only.
            If giGarmentType = gtTop Then EnableCenterBackShapeByStyle()
            ' Jumpsuits skip this enabler and the four below it. Hem shape and hem treatment are
            ' also skipped when their own gbSet flag is True.
            If Not giGarmentType = gtJumpsuit Then EnableHemSweepByStyle()
            If Not giGarmentType = gtJumpsuit Then If Not gbSetHemShape Then EnableHemShapeByStyle()
            If Not giGarmentType = gtJumpsuit Then If Not gbSetHemTreatment Then EnableHemlineTreatmentByStyle()
            If Not giGarmentType = gtJumpsuit Then EnableCenterExtensionByStyle()
            If Not giGarmentType = gtJumpsuit Then EnableTrainsByStyle()

            ' Jumpsuits get the pant style options instead of the hem and train groups.
            If giGarmentType = gtJumpsuit Then AllFormSettings.EnableJumpsuitPantStyles()

            ' Dresses and jumpsuits share the waist length options. Only dresses get skirt pleats
            ' and only tops get the general pleat enabler, so every other garment type gets
            ' neither.
            If giGarmentType = gtDress Or giGarmentType = gtJumpsuit Then EnableDressWaistLengthsByStyle()
            Select Case giGarmentType
                Case gtDress
                    EnableDressSkirtPleatsByStyle()
                Case gtTop
                    EnablePleatsByStyle()
            End Select
        Catch ex As Exception
            ' The method name comes from reflection, so the error report names this routine
            ' without a hard-coded string.
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the dress skirt style to Classic (code 1) when it does not suit the current upper
    ''' length and closure, then refreshes the skirt list. Only ULength codes 1 to 4 are checked,
    ''' and any other length leaves the skirt style as it is. Example: with ULength 1, UClosure 4
    ''' and LStyle 13, the wrap shape is enabled and 13 passes the first exclusion list. The closure
    ''' 3 to 5 check then sets LStyle to 1, Classic.
    ''' </summary>
    Friend Sub EnableDressSkirtStyles()
        Dim enable As Boolean = True
        Select Case udtStyle.ULength
            Case 1, 2
                ' Closure code 4 is the only one that turns the skirt wrap shape on, and nothing
                ' here turns it off.
                If udtStyle.UClosure = 4 Then
                    AllFormSettings.EnableSkirtWrapShape(True)
                End If
                ' With closure codes 2 to 5, skirt styles 7, 8, 11, 16, 18, 19 and 20 fall back to
                ' Classic. The code and the text change together, so udtStyleText stays in step
                ' with udtStyle.
                Select Case udtStyle.UClosure
                    Case 2,
                         3,
                         4,
                         5
                        Select Case udtStyle.LStyle
                            Case 7, 8, 11, 16, 18, 19, 20
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                        End Select
                End Select
                ' Closures 3 to 5 also exclude skirt style 13, which closure 2 still allows.
                Select Case udtStyle.UClosure
                    Case 3, 4, 5
                        If udtStyle.LStyle = 13 Then
                            udtStyle.LStyle = 1
                            udtStyleText.LStyle = "Classic"
                        End If
                End Select

                ' This test reads the upper style text, not its code. For a wrap dress the third
                ' sweep option is blocked, and a sweep already at 3 drops to 1, Straight. Radio
                ' button 1 is then checked, because the button index is the sweep code.
                If udtStyleText.UStyle = "Wrap Dress" Then
                    HemSweepBtns(3).Enabled = False
                    If udtStyle.HemlineSweep = 3 Then
                        udtStyle.HemlineSweep = 1
                        udtStyleText.HemlineSweep = "Straight"
                        HemSweepBtns(udtStyle.HemlineSweep).Checked = True
                    End If
                    ' Hem shape is disabled for wrap dresses.
                    AllFormSettings.EnableHemShape(False)
                End If

            ' Length code 3 removes skirt style 2 first, then applies the same closure 2 to 5
            ' exclusions as lengths 1 and 2. It does not apply the style 13 ban or the wrap dress
            ' changes.
            Case 3
                Select Case udtStyle.LStyle
                    Case 2
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                End Select
                Select Case udtStyle.UClosure
                    Case 2,
                         3,
                         4,
                         5
                        Select Case udtStyle.LStyle
                            Case 7, 8, 11, 16, 18, 19, 20
                                udtStyle.LStyle = 1
                                udtStyleText.LStyle = "Classic"
                        End Select
                End Select
            ' Length code 4 allows the fewest skirt styles whatever the closure. Of codes 1 to 21,
            ' only 1, 3, 4, 5, 14 and 15 survive, and every other code in that range becomes
            ' Classic.
            Case 4
                Select Case udtStyle.LStyle
                    Case 2, 6, 7, 8, 9, 10, 11, 12, 13, 16,
                         17, 18, 19, 20, 21
                        udtStyle.LStyle = 1
                        udtStyleText.LStyle = "Classic"
                End Select
        End Select

        ' The list is selected by text, so the selection follows any Classic fallback made above.
        ' The selection is set before the list is reloaded.
        lstSkirtStyles.Enabled = enable
        lstSkirtStyles.SelectedItem = udtStyleText.LStyle
        LoadDressSkirtsListBox()
    End Sub

    ''' <summary>
    ''' Enables only the size combos the current accessory type uses, fills them from udtAccess, and
    ''' records in the udtAccess b flags which sizes are in use. Unless a saved style is loading,
    ''' the style name is reset and the factory sizes for the type replace the stored ones first. A
    ''' new choice therefore shows defaults, and a loaded style shows its saved sizes.
    ''' </summary>
    Friend Sub EnableAccessories()
        'Enable the correct components for each accessory type
        If Not gbLoadStyle Then
            ResetStyleName(True)
            AccessoriesFactorySettings()
        End If

        ' All eight combos start disabled, so each type enables only its own. A type with no case,
        ' or with an empty case such as Neck Roll, Eye Mask, Bath Mitt or Turban, leaves every
        ' size disabled, because Visual Basic cases do not fall through.
        cmbALength.Enabled = False
        cmbAWidth.Enabled = False
        cmbADepth.Enabled = False
        cmbAHeight.Enabled = False
        cmbADiameter.Enabled = False
        cmbACircum.Enabled = False
        cmbOpenHeight.Enabled = False
        cmbOpenWidth.Enabled = False

        Select Case udtStyleText.UStyle 'Accessory type
            Case "Bath Wrap"
                cmbALength.Enabled = True
                cmbAWidth.Enabled = True
                ' Each combo shows the stored size multiplied by udtGlobal.dUnits. Bath Wrap shows
                ' the full product: a length of 30 with a factor of 2.54 shows 76.2.
                cmbALength.Text = (udtAccess.Length * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
            Case "Neck Roll"
            Case "Neck Pillow"
                cmbACircum.Enabled = True
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
            Case "Eye Mask"
            Case "Bath Mitt"
            Case "Turban"
            Case "Evening Gloves"
                cmbACircum.Enabled = True
                cmbALength.Enabled = True
                ' CInt rounds to the nearest whole number, and a half goes to the even neighbour.
                ' A length of 6 times 2.54 is 15.24 and shows 15, while a product of 2.5 would
                ' show 2. Types converted with CInt show whole numbers only, and the rest keep
                ' their decimals.
                cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
            Case "Thumbed Mitts"
                cmbALength.Enabled = True
                cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                cmbACircum.Enabled = True
                cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
            Case "Chapel Mitts"
                cmbALength.Enabled = True
                cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                cmbACircum.Enabled = True
                cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
            Case "Sun Hat"
                cmbAHeight.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Enabled = True
                ' Here the Double product becomes the Text string by implicit conversion rather
                ' than ToString.
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits)
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits)
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits)
            Case "Winter Hat"
                cmbACircum.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
            Case "Rain Hat"
                cmbALength.Enabled = True
                cmbALength.Text = CInt(udtAccess.Length * udtGlobal.dUnits).ToString
                cmbADepth.Enabled = True
                cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbAWidth.Enabled = True
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
            Case "Scalloped Clutch"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
            Case "Gathered Clutch"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
                cmbADepth.Text = CInt(udtAccess.Depth * udtGlobal.dUnits).ToString
            Case "Reticule"
                cmbACircum.Enabled = True
                cmbAHeight.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbACircum.Text = CInt(udtAccess.Circum * udtGlobal.dUnits).ToString
            Case "Clam Shell Purse"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
            Case "Garment Bag"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
            Case "Bottle Carrier"
                cmbACircum.Enabled = True
                cmbAHeight.Enabled = True
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
            Case "Armband Case"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbADepth.Enabled = True
                cmbACircum.Enabled = True
                ' Armband Case is the only type that uses the opening width and opening height
                ' combos.
                cmbOpenWidth.Enabled = True
                cmbOpenHeight.Enabled = True
                cmbAHeight.Text = (udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = (udtAccess.Width * udtGlobal.dUnits).ToString
                cmbADepth.Text = (udtAccess.Depth * udtGlobal.dUnits).ToString
                cmbACircum.Text = (udtAccess.Circum * udtGlobal.dUnits).ToString
                cmbOpenWidth.Text = (udtAccess.OpenWidth * udtGlobal.dUnits).ToString
                cmbOpenHeight.Text = (udtAccess.OpenHeight * udtGlobal.dUnits).ToString
            Case "Hand Warmer"
                cmbAHeight.Enabled = True
                cmbAWidth.Enabled = True
                cmbAHeight.Text = CInt(udtAccess.Height * udtGlobal.dUnits).ToString
                cmbAWidth.Text = CInt(udtAccess.Width * udtGlobal.dUnits).ToString
        End Select

        ' The b flags copy each combo's Enabled state, so they record which sizes apply to this
        ' type. EnableAccessoriesForSummary sets the same flags without the form. bDiameter always
        ' ends False here, because no case enables cmbADiameter.
        udtAccess.bCircum = cmbACircum.Enabled
        udtAccess.bDepth = cmbADepth.Enabled
        udtAccess.bDiameter = cmbADiameter.Enabled
        udtAccess.bHeight = cmbAHeight.Enabled
        udtAccess.bLength = cmbALength.Enabled
        udtAccess.bOpenHeight = cmbOpenHeight.Enabled
        udtAccess.bOpenWidth = cmbOpenWidth.Enabled
        udtAccess.bWidth = cmbAWidth.Enabled

    End Sub

    ''' <summary>
    ''' Writes the default sizes for the current accessory type into udtAccess, and resets the first
    ''' pocket and first flap to none with their default dimensions. Only the sizes listed under a
    ''' type are written, and every other udtAccess size keeps its previous value. The Select reads
    ''' udtStyleText.UStyle, so that text must already name the accessory before this runs.
    ''' </summary>
    Friend Sub AccessoriesFactorySettings()
        'Changed 9/26/12 adjusted the accessories
        udtStyle.Pocket1 = 0
        udtStyle.Pocket5 = 0
        udtStyleText.Pocket1 = "No Pocket"
        udtStyleText.Pocket5 = "No Flap"
        ' The pocket and flap sizes are reset for every accessory type, including types with no
        ' case below.
        udtSetting.UPocketHeight = 4.0
        udtSetting.UPocketWidth = 3.0
        udtSetting.UFLapHeight = 2.0
        udtSetting.UFlapWidth = 3.0

        Select Case udtStyleText.UStyle
            Case "Bath Wrap"
                udtAccess.Length = 30.0
                udtAccess.Width = 18.0
            ' Neck Roll, Eye Mask, Bath Mitt and Turban have empty cases, so they get no size
            ' defaults, and any unlisted type name behaves the same way.
            Case "Neck Roll"

            Case "Neck Pillow"
                udtAccess.Circum = 12.0
                udtAccess.Height = 8.0
                udtAccess.Width = 15.0
            Case "Eye Mask"
            Case "Bath Mitt"
            Case "Turban"
            Case "Evening Gloves"
                udtAccess.Length = 6
                udtAccess.Circum = 6.0
            Case "Thumbed Mitts"
                udtAccess.Length = 12
                udtAccess.Circum = 8.0
            Case "Chapel Mitts"
                udtAccess.Length = 20
                udtAccess.Circum = 8.0
            ' Pointed Veil, Oval Veil, Brimmed Hat and Shaped Hat get sizes here but have no case
            ' in EnableAccessories or EnableAccessoriesForSummary. Their sizes are stored while
            ' every b flag stays False.
            Case "Pointed Veil"
                udtAccess.Length = 20
                udtAccess.Width = 48
            Case "Oval Veil"
                udtAccess.Length = 60
                udtAccess.Width = 16
            Case "Brimmed Hat"
                udtAccess.Circum = 22
                udtAccess.Depth = 4
                udtAccess.Height = 2
            Case "Shaped Hat"
                udtAccess.Circum = 22
                udtAccess.Depth = 4
                udtAccess.Height = 6
            Case "Winter Hat"
                udtAccess.Circum = 10
                udtAccess.Depth = 4
            Case "Sun Hat"
                udtAccess.Height = 6
                udtAccess.Circum = 22
                udtAccess.Depth = 2
            Case "Rain Hat"
                udtAccess.Length = 25
                udtAccess.Depth = 12
                udtAccess.Width = 2
            Case "Scalloped Clutch"
                udtAccess.Height = 10
                udtAccess.Width = 12
            Case "Gathered Clutch"
                udtAccess.Height = 6
                udtAccess.Width = 10
                udtAccess.Depth = 2
            Case "Reticule"
                udtAccess.Height = 8
                udtAccess.Circum = 15
            Case "Clam Shell Purse"
                udtAccess.Height = 7
                udtAccess.Width = 3
            Case "Garment Bag"
                udtAccess.Height = 30
                udtAccess.Width = 18
                udtAccess.Depth = 4
            Case "Bottle Carrier"
                udtAccess.Circum = 9
                udtAccess.Height = 8
            Case "Armband Case"
                udtAccess.Height = 5
                udtAccess.Width = 4
                ' Armband Case has the only fractional default, a depth of 0.5, and the only
                ' opening sizes.
                udtAccess.Depth = 0.5
                udtAccess.Circum = 12
                udtAccess.OpenWidth = 3
                udtAccess.OpenHeight = 4
            Case "Hand Warmer"
                udtAccess.Height = 7
                udtAccess.Width = 12

        End Select
    End Sub

    ''' <summary>
    ''' Sets the udtAccess b flags for the current accessory type without touching any form control,
    ''' after clearing all eight. The type-to-flag mapping matches the flags EnableAccessories
    ''' derives from its combos, case for case, and keeping the two in step keeps the summary in
    ''' line with the form. bDiameter is never set True, and types with an empty case or no case end
    ''' with every flag False.
    ''' </summary>
    Friend Sub EnableAccessoriesForSummary()
        'Disable all components
        udtAccess.bLength = False
        udtAccess.bWidth = False
        udtAccess.bDepth = False
        udtAccess.bHeight = False
        udtAccess.bDiameter = False
        udtAccess.bCircum = False
        udtAccess.bOpenHeight = False
        udtAccess.bOpenWidth = False

        Select Case udtStyleText.UStyle 'Accessory type
            Case "Bath Wrap"
                udtAccess.bLength = True
                udtAccess.bWidth = True
            Case "Neck Roll"
            Case "Neck Pillow"
                udtAccess.bCircum = True
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Eye Mask"
            Case "Bath Mitt"
            Case "Turban"
            Case "Evening Gloves"
                udtAccess.bCircum = True
                udtAccess.bLength = True
            Case "Thumbed Mitts"
                udtAccess.bLength = True
                udtAccess.bCircum = True
            Case "Chapel Mitts"
                udtAccess.bLength = True
                udtAccess.bCircum = True
            Case "Winter Hat"
                udtAccess.bCircum = True
                udtAccess.bDepth = True
            Case "Sun Hat"
                udtAccess.bHeight = True
                udtAccess.bDepth = True
                udtAccess.bCircum = True
            Case "Rain Hat"
                udtAccess.bLength = True
                udtAccess.bDepth = True
                udtAccess.bWidth = True
            Case "Scalloped Clutch"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Gathered Clutch"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True
            Case "Reticule"
                udtAccess.bCircum = True
                udtAccess.bHeight = True
            Case "Clam Shell Purse"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
            Case "Garment Bag"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True
            Case "Bottle Carrier"
                udtAccess.bCircum = True
                udtAccess.bHeight = True
            Case "Armband Case"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
                udtAccess.bDepth = True
                udtAccess.bCircum = True
                udtAccess.bOpenWidth = True
                udtAccess.bOpenHeight = True
            Case "Hand Warmer"
                udtAccess.bHeight = True
                udtAccess.bWidth = True
        End Select
    End Sub

    ''' <summary>
    ''' Sets the fitting controls for the three sloper templates, chosen by the upper style text.
    ''' Both center extensions are zeroed for every style. A text that matches none of the three
    ''' cases changes nothing else.
    ''' </summary>
    Friend Sub EnableSloperControls()
        udtSetting.CfExtension = ZERO
        udtSetting.CbExtension = ZERO

        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                ' The second argument to EnableWaistFit is 1 for the top and 3 for the skirt and
                ' pants.
                AllFormSettings.EnableWaistFit(True, 1)
                AllFormSettings.EnableArmShape(True)
                AllFormSettings.EnableCrotchShape(False)
                UFDartBtns(0).Enabled = True
                UFDartBtns(1).Enabled = True
                cmbFNeckDepth.Enabled = True
                cmbBNeckDepth.Enabled = True
                cmbNeckWidth.Enabled = True
                cmbNeckPoint.Enabled = True
                ' Bust point and shoulder-to-bust point are enabled for every Fitting Top, so the
                ' FDarts tests below add only the dart override. With an FDarts code other than 1,
                ' the override keeps its previous Enabled state.
                cmbShldBustPt.Enabled = True
                cmbBustPt.Enabled = True
                cmbShoulderLength.Enabled = True
                cmbShoulderPoint.Enabled = True
                cmbShoulderHeight.Enabled = True
                cmbSideArmPoint.Enabled = True
                cmbSideWaistPoint.Enabled = True
                cmbSideHipPoint.Enabled = True
                cmbArmhole.Enabled = True
                cmbChestEase.Enabled = True
                cmbCrotchEase.Enabled = False
                chkWildCut.Enabled = False
                cmbSsMove.Enabled = False
                cmbPantHemMove.Enabled = False
                cmbCfDrop.Enabled = False
                cmbCbDrop.Enabled = False
                cmbSsDrop.Enabled = False
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipShape.Enabled = False
                cmbLowWaist.Enabled = False
                If udtStyle.FDarts = 1 Then cmbBustPt.Enabled = True
                If udtStyle.FDarts = 1 Then cmbShldBustPt.Enabled = True
                If udtStyle.FDarts = 1 Then cmbDartOverride.Enabled = True
                ' Only dart code 1 has its own text; every other code, including 0, reads No
                ' Darts.
                Select Case udtStyle.FDarts
                    Case 1
                        udtStyleText.FDarts = "Side Bust"
                    Case Else
                        udtStyleText.FDarts = "No Darts"
                End Select
            Case "Fitting Skirt"
                AllFormSettings.EnableArmShape(False)
                AllFormSettings.EnableCrotchShape(False)
                AllFormSettings.EnableWaistFit(True, 3)
                ' Fitting Skirt and Fitting Pants both force the lower waistline to code 1,
                ' Casing. SetSloperWaistFitOptions can switch it to Waistband when the waist fit
                ' is 1.
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Casing"
                UFDartBtns(0).Enabled = False
                UFDartBtns(1).Enabled = False
                cmbCrotchEase.Enabled = False
                chkWildCut.Enabled = False
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbBustPt.Enabled = False
                cmbShldBustPt.Enabled = False
                cmbDartOverride.Enabled = False
                cmbShoulderPoint.Enabled = False
                cmbShoulderHeight.Enabled = False
                cmbShoulderLength.Enabled = False
                cmbSideArmPoint.Enabled = False
                cmbSideWaistPoint.Enabled = False
                cmbSideHipPoint.Enabled = False
                cmbArmhole.Enabled = False
                cmbChestEase.Enabled = False
                ' The skirt enables the side seam move, the three drops and the low waist. It
                ' leaves the crotch, hip shape and pant hem controls off, and only Fitting Pants
                ' turns those on.
                cmbSsMove.Enabled = True
                cmbPantHemMove.Enabled = False
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
                cmbFCrotchExt.Enabled = False
                cmbBCrotchExt.Enabled = False
                cmbHipShape.Enabled = False
                cmbLowWaist.Enabled = True
            Case "Fitting Pants"
                AllFormSettings.EnableWaistFit(True, 3)
                AllFormSettings.EnableArmShape(False)
                ' Only Fitting Pants enables the crotch shape and the wild cut checkbox.
                AllFormSettings.EnableCrotchShape(True)
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Casing"
                UFDartBtns(0).Enabled = False
                UFDartBtns(1).Enabled = False
                cmbCrotchEase.Enabled = True
                chkWildCut.Enabled = True
                cmbSsMove.Enabled = True
                cmbPantHemMove.Enabled = True
                cmbCfDrop.Enabled = True
                cmbCbDrop.Enabled = True
                cmbSsDrop.Enabled = True
                cmbFCrotchExt.Enabled = True
                cmbBCrotchExt.Enabled = True
                cmbHipShape.Enabled = True
                cmbLowWaist.Enabled = True
                cmbFNeckDepth.Enabled = False
                cmbBNeckDepth.Enabled = False
                cmbNeckWidth.Enabled = False
                cmbNeckPoint.Enabled = False
                cmbBustPt.Enabled = False
                cmbShoulderPoint.Enabled = False
                cmbShoulderHeight.Enabled = False
                cmbShoulderLength.Enabled = False
                cmbSideArmPoint.Enabled = False
                cmbSideWaistPoint.Enabled = False
                cmbSideHipPoint.Enabled = False
                cmbArmhole.Enabled = False
                cmbShldBustPt.Enabled = False
                cmbBustPt.Enabled = False
                cmbDartOverride.Enabled = False
                cmbChestEase.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Returns every style code, its display text and the per-style fitting values to their
    ''' starting state, then overrides the length, closures and a few other values for the current
    ''' giGarmentType. The common defaults come first so that the garment type branch at the end
    ''' wins. While gbLoadStyle is True, the style name, views, notes and layout text are kept.
    ''' </summary>
    Friend Sub ResetStructures()
        'Called from modArmhole.General error, SetGarmentType, load Style
        'Modified 6/5/14 to fix initial style selection from menu bug.
        'Modified 3/3/15 to adjust the crotch cut setting  Initialize
        'Changed 2/27/16 added Hand Warmer
        'Changed 2/3/19 Version 7
        'Changed to reset Style data structures and effect fitting
        'structures.  This initializes Style for all garments.
        'Called before each garment template is loaded.
        '--- Initialize variables ---
        gbFlareCf = False        'Front straight/flare control
        ' These flags start False for each new style.
        gbArmholeFlag = False
        gbNeckFlag = False
        gbCrotchToolFlag = False
        'Changed to fit structure 7/30/20
        gdCapDiff = ZERO         'Difference factory default and blocked sleeve cap settings
        ' Sleeve cap, bicep, drop and crotch values are zeroed, so nothing from the previous
        ' garment's fitting carries into the new template.
        gdBCapDiff = ZERO        'Difference factory default and blocked sleeve cap settings
        udtSetting.SleeveCapEase = ZERO         'Total sleeve cap ease amount
        gdBicepArmDrop = ZERO    'Difference between factory FB and blocked FB inches global
        gdCapIncrement = ZERO
        udtSetting.SSMove = ZERO        'Stockings Crotch distance from the side lapse inches
        udtSetting.PantHemMove = ZERO        'Pant hem distance above the sole in inches
        udtSetting.CfDrop = ZERO        'Center front drop for fitting slopers
        udtSetting.CbDrop = ZERO        'Center back drop for fitting slopers
        udtSetting.SsDrop = ZERO        'Side seam drop for fitting slopers
        'Changed 4/8/13
        udtSetting.FCrotchHeight = ZERO        'Initialize the front crotch height to zero.
        udtSetting.BCrotchHeight = ZERO        'Initialize the back crotch height to zero.
        'Changed 4/15/13 to give initial to values
        udtSetting.FCrotchWidth = ZERO        'Initialize the front crotch width to zero.
        udtSetting.BCrotchWidth = ZERO        'Initialize the back crotch width to zero.
        udtSetting.FCrotchExt = ZERO        'Initialize the front crotch extension width to zero.
        udtSetting.BCrotchExt = ZERO        'Initialize the back crotch extension to zero.

        'Be sure pieces are available to be drawn in the new style
        giArmPieceType = 1    'Mark the sleeve so that it can be drawn for the new style.

        giNeckPieceType = 1    'Mark the neck so that it can be drawn for the new style.
        giPantPieceType = 1    'Mark pant so that it can be drawn for the new style.

        '---- Reset initial garment style ---
        udtStyle.UStyle = 1
        udtStyle.LStyle = 1
        udtStyle.ULength = 0
        udtStyle.LWaist = 1
        udtStyle.FNeckline = 1   'Initialize the front neckline style to jewel neck.
        udtStyle.BNeckline = 1   'Initialize the back neckline style to jewel neck.
        ' A back shoulder dart length of zero is replaced by 3.0, but any nonzero length is kept
        ' across resets.
        If udtSetting.BShoulderDartLength = ZERO Then udtSetting.BShoulderDartLength = 3.0
        udtStyle.FDarts = 0
        udtStyle.BDarts = 0
        udtStyle.LDarts = 1
        udtStyle.FWaistStyle = 1
        udtStyle.BWaistStyle = 1
        udtStyle.NumFTorsoDarts = 0
        udtStyle.NumBTorsoDarts = 0
        ' Each waist starts with one dart, while both torso dart counts start at zero.
        udtStyle.NumFWaistDarts = ONE    'Initialize the front waist to one dart
        udtStyle.NumBWaistDarts = ONE    'Initialize the back waist to one dart
        udtStyle.UYoke = 0   'Initialize the upper yoke style to none.
        udtStyle.LYoke = 0
        udtStyle.YokeSeam = 1
        udtStyle.YokeStyle = 1
        udtStyle.FYoke = False      'Initialize the front yoke flag to false.
        udtStyle.BYoke = False      'Initialize the back yoke flag to false.
        udtStyle.CollarStyleLine = 1
        udtStyle.CollarStyle = 0
        udtStyle.CollarRollType = 3
        udtStyle.ShawlType = 1                'Initialize the shawl type to standard.
        udtStyle.NotchShape = 1
        udtStyle.LapelStyle = 1                'Initialze the lapel style to traditional.
        udtStyle.LapelShape = 1
        udtStyle.Lining = 1
        udtStyle.CollarBand = False              'Initialize the collar band flag to false.
        udtStyle.SleeveStyle = 0       'Initialize the sleeve style to no sleeve.
        udtStyle.SleeveCuff = 0
        udtStyle.SleevePlacket = 0
        udtStyle.SleeveHemShape = 1
        udtStyle.SleeveGodetStyle = 1
        udtStyle.SleevePleat = 1
        udtStyle.SleeveSeam = 1
        udtStyle.RaglanStyle = 1
        udtStyle.ArmholeType = 1       'Initialize the armhole style to standard.
        udtStyle.PeplumStyle = 1
        udtStyle.KimonoStyle = 1
        udtStyle.DartStyle = 1
        udtStyle.SkirtWrapShape = 1
        udtStyle.MidriffStyle = 1
        udtStyle.CbBackStyle = 1
        'Added to initialize to the draped dress style 3/7/10
        udtStyle.Styleline = 1
        udtStyle.InsetPleats = 1
        udtStyle.NumGores = ONE
        udtStyle.NumTiers = ONE
        udtStyle.SkirtFlounce = 1
        udtStyle.StrapStyle = 1

        udtStyle.Casing = False    'The casing is off.
        udtStyle.PanelStyle = 0    'Initialize the panel style to none.
        udtStyle.InsetPanel = 1
        udtStyle.Ruching = False              'Initialize the ruching flag to false.
        ' In this common block, waist fit is the only style code taken from udtDefault rather than
        ' a literal, and its text is set from the same default further down.
        udtStyle.WaistFit = udtDefault.WaistFit
        udtStyle.HemlineSweep = 1
        udtStyle.HemlineTreatment = 0
        udtStyle.HemShape = 1
        udtStyle.GodetStyle = 1
        udtStyle.FWaistPleats = False         'Initialize waist pleats to false.
        udtStyle.BWaistPleats = False         'Initialize waist pleats to false.
        udtStyle.BeltedFront = False         'Initialize no belts.
        udtStyle.BeltedBack = False         'Initialize no belts.
        udtStyle.CFBoxPleat = False         'Changed 2/12/20
        udtStyle.CbBoxPleat = False         'Changed 2/12/20
        udtStyle.SsBoxPleat = False         'Changed 2/12/20
        udtStyle.FKickPleat = False
        udtStyle.BKickPleat = False
        udtStyle.BeltLoops = False
        udtStyle.SkortPanel = False
        'Pocket initialization 6/9/10
        udtStyle.LPocket = 0
        ' All eight pocket codes start at 0. The text below reads No Pocket for pockets 1 to 4 and
        ' No Flap for 5 to 8.
        udtStyle.Pocket1 = 0
        udtStyle.Pocket2 = 0
        udtStyle.Pocket3 = 0
        udtStyle.Pocket4 = 0
        udtStyle.Pocket5 = 0
        udtStyle.Pocket6 = 0
        udtStyle.Pocket7 = 0
        udtStyle.Pocket8 = 0

        udtStyle.TrainStyle = 0      'Initialize the Train style to no train.
        udtStyle.TrainHemline = 1      'Initialize the Train hemline style to straight.
        udtStyle.TrainWaist = 1
        udtStyle.PantLegStyle = 1
        udtStyle.PantsHemline = 0  'Initialize the pants hemlines to none.
        udtStyle.CrotchCut = 1  'Initialize the crotch cut to slack cut for pants.
        udtStyle.WildCut = False             'Initialize to false for faster program parsing.
        udtStyle.SleeveDetachable = False             'Initialize to false for faster program parsing.
        udtStyle.SleeveGusset = False             'Initialize to false for faster program parsing.
        udtStyle.PantGusset = False             'Initialize to false for faster program parsing.
        udtStyle.KneePleat = False             'Initialize to false for faster program parsing.
        'Added 3/18/11
        udtStyle.ShoulderPlacket = False             'Initialize to false for faster program parsing.
        udtSetting.StretchType = ONE

        ' While gbLoadStyle is True, the style name, the three views, the notes, the layout flag,
        ' the swatch and the fabric text are left as they are.
        If Not gbLoadStyle Then
            ' The style name is reset only for a new style, not for one being loaded.
            ResetStyleName(True)
            udtStyle.FrontView = ""
            udtStyle.SideView = ""
            udtStyle.BackView = ""
            udtStyle.Notes = ""
            udtStyle.LayoutSaved = False
            udtLayout.Swatch = ""
            udtLayout.FabricDesc = ""
        End If

        ' The display texts are reset after the codes, and each one matches its code above: for
        ' example, FNeckline 1 reads Jewel and ULength 0 reads No Waistline.
        udtStyleText.UStyle = "Classic"
        udtStyleText.LStyle = "Classic"
        udtStyleText.FNeckline = "Jewel"
        udtStyleText.BNeckline = "Jewel"
        udtStyleText.ULength = "No Waistline"
        udtStyleText.FDarts = "No Darts"
        udtStyleText.BDarts = "No Darts"
        udtStyleText.LDarts = "No Darts"
        udtStyleText.LWaistline = "Casing"
        udtStyleText.CbBackStyle = "Straight"
        udtStyleText.CollarStyle = "No Collar"
        udtStyleText.CollarRollType = "Roll"
        udtStyleText.CollarStyleLine = "Straight"
        udtStyleText.ShawlType = "Standard"
        udtStyleText.NotchShape = "Straight"
        udtStyleText.LapelStyle = "Traditional"
        udtStyleText.LapelShape = "Straight"
        udtStyleText.Lining = "Facings Only"
        udtStyleText.SleeveStyle = "No Sleeve"
        udtStyleText.SleeveLength = "Wrist"
        udtStyleText.SleeveCuff = "No Cuff"
        udtStyleText.SleeveGodetStyle = "Triangle"
        udtStyleText.SleevePlacket = "No Placket"
        udtStyleText.SleeveHemShape = "Straight"
        udtStyleText.SleeveSeam = "Tapered"
        udtStyleText.SleevePleat = "Vertical"
        udtStyleText.RaglanStyle = "One Piece"
        udtStyleText.LPocket = "No Pocket"
        udtStyleText.Pocket1 = "No Pocket"
        udtStyleText.Pocket2 = "No Pocket"
        udtStyleText.Pocket3 = "No Pocket"
        udtStyleText.Pocket4 = "No Pocket"
        udtStyleText.Pocket5 = "No Flap"
        udtStyleText.Pocket6 = "No Flap"
        udtStyleText.Pocket7 = "No Flap"
        udtStyleText.Pocket8 = "No Flap"
        udtStyleText.MidriffStyle = "Straight"
        udtStyleText.GodetStyle = "Triangle"
        udtStyleText.HemShape = "Straight"
        udtStyleText.BHemShape = "Straight"
        udtStyleText.InsetPanel = "Front"
        udtStyleText.PanelStyle = "None"
        ' Only waist fit codes 1 to 3 have a text, so any other default leaves the previous
        ' WaistFit text in place.
        Select Case udtDefault.WaistFit
            Case 1
                udtStyleText.WaistFit = "Fitted"
            Case 2
                udtStyleText.WaistFit = "Semi-Fitted"
            Case 3
                udtStyleText.WaistFit = "Unfitted"
        End Select

        udtStyleText.FWaistStyle = "Straight"
        udtStyleText.BWaistStyle = "Straight"
        udtStyleText.HemlineSweep = "Straight"
        udtStyleText.HemlineTreatment = "None"
        udtStyleText.PeplumStyle = "Straight"
        udtStyleText.KimonoStyle = "Rounded"
        udtStyleText.CbBackStyle = "Straight"
        udtStyleText.UYoke = "No Yoke"
        udtStyleText.LYoke = "Straight"
        udtStyleText.YokeSeam = "Armhole"
        udtStyleText.YokeStyle = "Straight"
        udtStyleText.TrainStyle = "No Train"
        udtStyleText.TrainWaist = "Fitted"
        udtStyleText.TrainHemline = "Straight"
        udtStyleText.SkirtWrapShape = "Straight"
        udtStyleText.InsetPleats = "Side Panel"
        udtStyleText.NumGores = "6 Gores"
        udtStyleText.NumTiers = "3 Tiers"
        udtStyleText.SkirtFlounce = "Circular"
        udtStyleText.CbBackStyle = "Straight"
        udtStyleText.PantLegStyle = "Slim Cut"
        udtStyleText.PantsHemline = "None"
        udtStyleText.CrotchCut = "Slack Cut"
        udtStyleText.StretchFactor = "No Stretch"

        '-------------------------------------------------------------------
        'Set the upper garment template style.
        Select Case giGarmentType
            ' Each garment type branch sets the upper length and the three closures. The sloper
            ' starts as Fitting Top with a back zipper, front darts taken from udtDefault, and
            ' sleeve style 2. Its bust combos are enabled when the default dart code is 1, the
            ' same rule EnableSloperControls applies to the current code.
            Case gtSloper
                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                udtStyleText.UStyle = "Fitting Top"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1       'Initialize the upper closure to back zipper
                udtStyleText.BClosure = "Back Zipper"     'Modified 3/7/10
                udtStyle.LClosure = 1
                udtStyleText.LClosure = "Back Zipper"     'Added 3/10/10
                udtStyle.FDarts = udtDefault.FDarts    'Initialize the dart style.
                Select Case udtStyle.FDarts
                    Case 1
                        udtStyleText.FDarts = "Side Bust"
                    Case Else
                        udtStyleText.FDarts = "No Darts"
                End Select

                If udtDefault.FDarts = 1 Then cmbBustPt.Enabled = True
                If udtDefault.FDarts = 1 Then cmbShldBustPt.Enabled = True
                If udtDefault.FDarts = 1 Then cmbDartOverride.Enabled = True
                udtStyle.SleeveStyle = 2
                udtStyle.ArmholeType = 1    'Initialize the armhole style to standard

            ' Jumpsuits start with a front zipper on both the upper and lower closures, and pant
            ' length option 5.
            Case gtJumpsuit
                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                udtStyle.UClosure = 2
                udtStyleText.UClosure = "Front Zipper"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                udtStyle.LClosure = 2   'Changed 3/13/10
                udtStyleText.LClosure = "Front Zipper"
                udtStyle.PantLenOption = 5
                udtStyleText.PantLenOption = "Pant"
                udtStyle.PantLegStyle = 1  '3/1/10
                udtStyleText.PantLegStyle = "Slim Cut"

            ' Dresses are the only type whose upper length starts at 1, Waist Length; every other
            ' type keeps 0 from the common block.
            Case gtDress
                udtStyle.ULength = 1         'Initialize the upper length style display.
                udtStyleText.ULength = "Waist Length"      'Initialize the upper length style text.
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"

            ' The accessory branch leaves UClosure, BClosure and LClosure as they were, because
            ' the common block above does not reset them. The style text must read Bath Wrap
            ' before AccessoriesFactorySettings runs, since that routine picks the sizes by this
            ' text.
            Case gtAccessories
                udtStyle.UStyle = 1         'bath wrap
                udtStyleText.UStyle = "Bath Wrap"
                '----Initialize the style sizes.--------------
                AccessoriesFactorySettings()
            Case Else
                udtStyle.ULength = 0
                udtStyleText.ULength = "No Waistline"
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 0
                udtStyleText.BClosure = "No Closure"
                udtStyle.LClosure = 0
                udtStyleText.LClosure = "No Closure"
        End Select
    End Sub

    ''' <summary>
    ''' Applies the starting style for the current sloper template, chosen by the upper style text,
    ''' and resets the style name unless a saved style is loading. A text other than the three
    ''' sloper names changes nothing but the name.
    ''' </summary>
    Friend Sub ResetSloperStyles()
        'Changed 2/25/15 JUmbled create new style
        If Not gbLoadStyle Then ResetStyleName(True)
        Select Case udtStyleText.UStyle
            Case "Fitting Top"
                ' Fitting Top is the only case that resets necklines, darts, hem and sleeves, and
                ' its finished length comes from the short sheath default. Its FDarts text is not
                ' set here; EnableSloperControls derives that text from the code.
                udtStyle.ULength = 1         'Initialize the upper length style display.
                udtStyleText.ULength = "Waist Length"      'Initialize the upper length style text.
                udtStyle.WaistFit = 1               'Set waist fitting to fitted
                udtStyleText.WaistFit = "Fitted"
                udtSetting.FinLength = udtDefault.SheathShortLen     'Default upper body length
                udtStyle.UClosure = 0
                udtStyleText.UClosure = "No Closure"
                udtStyle.BClosure = 1       'Initialize the upper closure to back zipper
                udtStyleText.BClosure = "Back Zipper"     'Modified 3/7/10
                udtStyle.LClosure = 1
                udtStyleText.LClosure = "Back Zipper"     'Added 3/10/10
                udtStyle.LWaist = 1
                udtStyleText.LWaistline = "Casing"
                udtStyle.FDarts = udtDefault.FDarts    'Initialize the dart style.
                udtStyle.FNeckline = 1
                udtStyleText.FNeckline = "Jewel"
                udtStyle.BNeckline = 1
                udtStyleText.BNeckline = "Jewel"
                udtStyle.HemShape = 1
                udtStyleText.HemShape = "Straight"
                udtStyle.NumFTorsoDarts = 0
                udtStyle.NumBTorsoDarts = 0
                udtStyle.LStyle = 1
                udtStyleText.LStyle = "Classic"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                udtStyle.SleeveStyle = 2
                udtStyleText.SleeveStyle = "Set In"
                udtStyle.SleeveSeam = 1
                udtStyleText.SleeveSeam = "Tapered"
                udtStyle.SleeveHemShape = 1
                udtStyleText.SleeveHemShape = "Straight"
            Case "Fitting Skirt"
                udtStyle.LStyle = 1
                ' Both lower slopers keep LStyle code 1 but use their own name as the text rather
                ' than Classic. The skirt starts fitted, with a waistband 1.5 wide and its
                ' finished length from the knee sheath default. The pants leave FinLength
                ' unchanged.
                udtStyleText.LStyle = "Fitting Skirt"
                udtStyle.HemlineSweep = 1
                udtStyleText.HemlineSweep = "Straight"
                udtStyle.LClosure = 1
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.WaistFit = 1
                udtStyleText.WaistFit = "Fitted"
                udtStyle.LWaist = 2       'Waistband
                udtStyleText.LWaistline = "Waistband"
                udtSetting.FinLength = udtDefault.SheathKneeLen
                udtSetting.WaistbandWidth = 1.5       'Default waistband width
            Case "Fitting Pants"
                udtStyle.LStyle = 1               'Changed 3/20/20 corrected
                udtStyleText.LStyle = "Fitting Pants"          'Modified 4/8/13
                udtStyle.LClosure = 1          '3/1/10
                udtStyleText.LClosure = "Back Zipper"
                udtStyle.WaistFit = 1           'Set waist fitting to fitted
                udtStyleText.WaistFit = "Fitted"
                udtStyle.LWaist = 2       'Waistband
                udtStyleText.LWaistline = "Waistband"
                udtStyle.PantLegStyle = 1
                udtStyleText.PantLegStyle = "Slim Cut"
                udtSetting.WaistbandWidth = 1.5
        End Select
    End Sub

    ''' <summary>
    ''' Keeps the lower waistline in step with the waist fit for the skirt and pants slopers. A
    ''' fitted waist (1) gets a waistband (2), and any other fit gets a casing (1). Example: Fitting
    ''' Pants with WaistFit 3 ends with LWaist 1, Casing. Other upper styles are left alone, and the
    ''' pairing of WaistFit 1 with LWaist 2 matches ResetSloperStyles.
    ''' </summary>
    Friend Sub SetSloperWaistFitOptions()
        Select Case udtStyleText.UStyle
            Case "Fitting Pants", "Fitting Skirt"
                Select Case udtStyle.WaistFit
                    Case 1
                        udtStyle.LWaist = 2
                        udtStyleText.LWaistline = "Waistband"
                    Case Else
                        udtStyle.LWaist = 1
                        udtStyleText.LWaistline = "Casing"
                End Select
        End Select
    End Sub

End Module
