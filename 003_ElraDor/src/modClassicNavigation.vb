Module modClassicNavigation

#Region "Classic Navigation Form"

#End Region

#Region "Drawing Routines"

#Region "Styles"
    ''' <summary>
    ''' Routes a style group name to the routine that enables its options for the current
    ''' garment type. Group names must match the case labels exactly, and an unmatched name
    ''' changes nothing except the redraw at the end.
    ''' </summary>
    Friend Sub SetStyleOptions(ByVal sStyleGroup As String)

        ' The style group label set here is separate from the one in EnableSettingsByStyle.
        ' "SleeveLength" appears in both but calls a different routine in each.
        Select Case sStyleGroup

            Case "Style"
                ' The user has selected a style for the garment
                Select Case giGarmentType
                    Case eGarmentType.Accessory
                        Call EnableAccessories()

                        ' While a style is loading (gbLoadStyle), the style name is kept as
                        ' loaded. Otherwise it takes the upper style text.
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                    Case eGarmentType.Slopers
                        ' The flag is raised before the reset call, so it is already set when
                        ' ResetSloperStyles runs.
                        gbResetShoulderLength = True
                        Call ResetSloperStyles()

                        ' enable the waistfit, hem shape, and hem sweep options
                        Call EnableSloperControls()

                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                    Case eGarmentType.SkirtDress
                        ' Reset skirt style options
                        Call ResetSkirtStyles()

                        ' Skirts and pants take their name from the lower style text (LStyle),
                        ' unlike the other garment types.
                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.LStyle

                    Case eGarmentType.Pants
                        ' Reset pant style options
                        Call ResetPantStyles()

                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.LStyle

                    Case Else
                        ' Set before ResetStyles for the same reason as the sloper branch.
                        gbResetShoulderLength = True
                        Call ResetStyles()

                        ' Necklines are restored from the loaded style only during a load. A
                        ' user's style change does not restore them.
                        If gbLoadStyle Then
                            SetNecklinesForLoadStyle()
                        End If

                        If Not gbLoadStyle Then udtStyle.StyleName = udtStyleText.UStyle

                End Select

                ' If the current garment type doesn't use the Upper style group, reset the style name text box
                Call ResetStyleName(False)


            Case "SleeveTab"
                ' sleeves tab
                Call LoadSleevesListBox()        ' load the list of sleeve garments
                Call SetSleeveStyles()        ' set the sleeve style options

            Case "CollarTab"
                ' enable the Collars Tab
                Call EnableCollarsTab()

            Case "PantsTab"
                ' enable setting the Pants Tab options
                Call EnableJumpsuitPantsTab()

            Case "PocketTab"
                ' enable setting the Pocket Tab options
                Call EnablePocketsTab()

            Case "SkirtsTab"
                ' enable the Dress Skirt Styles
                Call EnableDressSkirtStyles()

            Case "BeltBack"
                ' Set the Back Belt Styles
                Call SetBeltBackStyles()

            Case "BeltFront"
                ' Set the Front Belt Styles
                Call SetBeltFrontStyles()

            Case "BClosure"
                ' set the Back Closure Styles
                Call SetBackClosureStyles()

            Case "BDarts"
                ' Set the Back Dart Styles
                Call SetBackDartStyles()

            ' All four pleat groups, back and front, share one pleat settings routine.
            Case "BKickPleat", "FKickPleat", "CbPleat", "CfPleat"
                ' enable the KnifePleat controls
                Call AllFormSettings.EnablePleatSettings()

            Case "BNeck"
                ' Neckline Style
                Call SetBackNeckStyles()

            Case "BYokes"
                ' set yoke selections
                Call AllFormSettings.EnableBackYokes()

            Case "CollarStyle"
                Call SetCollarStyles()

            Case "DressSkirt"
                Call SetDressWaistSkirtStyles()

            Case "FClosure"
                ' set the Front Closure Styles
                Call SetFrontClosureStyles()

            Case "FDarts"
                ' set the Front Dart Styles
                Call SetFrontDartStyles()

            Case "FNeck"
                ' Neckline Style
                Call SetFrontNeckStyles()

            Case "FYokes"
                ' set yoke selections
                Call AllFormSettings.EnableFrontYokes()

            Case "HemShape"
                ' Set the shape of the hemline
                Call SetHemShapeStyles()

            Case "HemSweep"
                Select Case giGarmentType
                    ' Only SkirtDress has its own sweep routine. Dress uses the general one.
                    Case eGarmentType.SkirtDress
                        ' Skirts
                        Call SetSkirtHemSweepOptions()

                    Case Else
                        Call SetHemSweepOptions()

                End Select

            Case "HemTreatment"
                Select Case giGarmentType
                    Case eGarmentType.Pants
                        Call SetPantHemTreatmentOptions()

                    Case Else
                        Call SetHemTreatmentOptions()

                End Select

            Case "InsetPanel"
                ' set the inset panel styles
                Call AllFormSettings.SetInsetPanelStyles()

            Case "LClosure"
                ' Only Pants acts on a lower closure change. For every other garment type,
                ' only the redraw runs.
                Select Case giGarmentType
                    Case eGarmentType.Pants
                        ' Pants Only - Set the Pant Closure Styles
                        Call SetPantClosureOptions()

                End Select

            Case "Length"
                ' set the length of the garment parts

                Select Case giGarmentType
                    ' Only these seven garment types get length options here. Accessory and
                    ' Slopers change nothing but the redraw.
                    Case eGarmentType.Dress, eGarmentType.SkirtDress
                        ' set skirt lengths
                        Call SetSkirtLengthOptions()

                    Case eGarmentType.Top, eGarmentType.Jacket, eGarmentType.Vest
                        ' set sheath lengths
                        Call SetSheathLengthOptions()

                    Case eGarmentType.Pants, eGarmentType.Jumpsuit
                        ' set the pant lengths
                        Call SetPantLengthOptions()

                End Select

            ' No options are changed for this group. Only the redraw below runs.
            Case "LapelStyle"

            Case "LPocket"
                ' enable the selection of the lower pockets
                Call EnableLowerPockets()

            Case "MidriffStyle"
                ' set the gathers by the midriff style
                Select Case udtStyleText.MidriffStyle
                    ' Gathered always enables the ruffle gathers.
                    Case "Gathered"
                        cmbRuffleGathers.Enabled = True
                    Case Else
                        ' set the style gathers according to the hem treatment of the upper portion if the hemline treatment is not gathers/ruffle
                        If udtStyleText.HemlineTreatment <> "Ruffle" Then
                            cmbRuffleGathers.Enabled = False
                        End If
                End Select

            Case "NumBTorsoDarts"
                ' Set the Back Torso Dart Styles
                Call SetBackTorsoDarts()

            Case "NumFTorsoDarts"
                ' Set the Front Torso Dart Styles
                Call SetFrontTorsoDarts()

            Case "PanelStyle"
                ' enable the selection of the panel styles
                Call AllFormSettings.EnablePanelStyles()

            Case "PantStyle"
                Call SetJumpsuitPantsOptions()

            Case "PantLegStyle"
                Call SetPantHemlinesByLegStyle()

            Case "PantHem"
                ' Set Pant Hemline Styles
                Call SetPantsHemlines()

            Case "PantWaist"
                ' Set Pant Waist Styles
                Call SetPantWaistlineOptions()

            Case "PeplumStyle"
                Call SetPeplumStyles()

            Case "RaglanStyle"
                Call EnableRaglanSleeveStyles()

            Case "ShawlNotchShape"
                Call SetComboShawlNotchTypeSettings()

            Case "ShawlType"
                Call SetComboShawlCollarSettings()

            Case "SsPleat"
                Call SetSideBoxPleats()

            Case "SkirtGores"
                Call SetSkirtGores()

            Case "SkirtWaist"
                ' enable skirt waistline options
                Call SetSkirtWaistlineOptions()

            Case "SkirtYoke"
                ' set the yoke options
                Call SetSkirtYokeOptions()

            Case "Skort"
                'set the skort options
                Call SetSkortOptions()

            Case "SleeveConvertible"
                ' Set the Sleeve Convertible Options
                Call SetSleeveConvertible()

            Case "SleeveCuffs"
                ' sleeve cuff style settings
                Call SetSleeveCuffStyles()

            Case "SleeveHemShape"
                ' Set the sleeve hemline options
                Call SetSleeveHemShape()

            Case "SleeveLength"
                ' set the sleeve length options
                Call SetSleeveLengthOptions()

            Case "SleeveSeam"
                Call SetSleeveUnderarmStyles()

            Case "SleeveStyle"
                ' set the Sleeve Style options
                Call SetSleeveStyles()

            Case "ULength"
                ' set the length of the garment parts

                Select Case giGarmentType
                    ' Only Dress and Jumpsuit have an upper bodice length. Other types change
                    ' nothing but the redraw.
                    Case eGarmentType.Dress
                        ' Dresses
                        Call SetDressBodiceLengthOptions()
                    Case eGarmentType.Jumpsuit
                        Call SetJumpsuitBodiceLengthOptions()
                    Case Else
                        ' none
                End Select

            Case "TrainStyle"
                Call AllFormSettings.EnableTrainStyleSettings()

            Case "WaistFit"
                ' Set Waist Fit Options
                Select Case giGarmentType
                    ' Each of these types has its own waist fit routine. All remaining types
                    ' share SetWaistFitOptions.
                    Case eGarmentType.Slopers
                        Call SetSloperWaistFitOptions()
                    Case eGarmentType.SkirtDress
                        Call SetSkirtWaistFitOptions()
                    Case eGarmentType.Pants
                        Call SetPantsWaistFitOptions()
                    Case Else
                        Call SetWaistFitOptions()
                End Select

            Case "YokeSeams"
                ' enable the yoke seams
                Call AllFormSettings.EnableYokeSeams()

            Case "YokeSeamStyles"
                Call AllFormSettings.EnableYokeSeamStyles()

        End Select

        ' update the drawing
        Call UpdateStyle()
    End Sub

#End Region
#Region "Settings"
    ''' <summary>
    ''' Routes a setting group name to the routine that sets up its combo box, then redraws.
    ''' Unmatched names only cause the redraw.
    ''' </summary>
    Friend Sub EnableSettingsByStyle(Optional ByVal sStyleGroup As String = "")

        Select Case sStyleGroup

            Case "CbDrop"
                ' set the Combo Cb Drop Settings
                Call SetComboCbDrop()

            Case "CfDrop"
                ' set the Combo Cf Drop Settings
                Call SetComboCfDrop()

            Case "CbExtension"
                ' initialize the Cb Extension combo
                Call SetComboCbExtension()

            Case "CfExtension"
                ' initialize the Cf Extension combo
                Call SetComboCfExtension()

            Case "FNeckDepth"
                Select Case udtStyle.FNeckline
                    ' For any other front neckline value, only the redraw runs.
                    Case 11, 12
                        ' surplice or notched lapel
                        Call ChangeNotchDepth()
                End Select

            Case "FlapSize"
                ' update the flap size
                Call SetComboFlapSize()

            Case "Flare"
                ' set the flare combo box settings
                Call SetComboFlare()

            Case "FlareDepth"
                ' initialize the flare depth combo
                Call SetComboFlareDepth()

            ' No routine is called for this group, but the redraw below still runs.
            Case "HipDepth"
                ' hip depth is set on load style

            Case "ComboLength"
                ' Garment Length
                Call SetComboGarmentLength()

            Case "NeckPoint"
                Call SetComboNeckPoint()

            Case "NeckSplit"
                Call SetComboNeckSplit()

            Case "NeckWidth"
                Call SetComboNeckWidth()

            Case "PantYokeDepth"
                Call SetComboPantsYokeDepth()

            Case "PktSize"
                Call SetComboPocketSize()

            Case "Seams"
                Call SetComboSeamAllowance()

            Case "ShoulderHeight"
                Call SetComboShoulderHeight()

            Case "ShoulderLength"
                Call SetComboShoulderLength()

            Case "ShoulderPoint"
                Call SetComboShoulderPoint()

            Case "SleeveLength"
                Call SetComboSleeveLength()

            Case "SsDrop"
                Call SetComboSsDrop()

            Case "StretchType"
                Call SetComboStretchType()

            Case "TummyAdjustment"
                Call SetComboTummyAdjustment()

        End Select

        ' update the drawing
        Call UpdateStyle()
    End Sub
#End Region

#End Region

End Module
