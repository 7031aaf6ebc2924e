''' <summary>
''' Switches the MDI child screens inside frmMain and turns the global garment type into the names,
''' folders and form flags that the rest of the program uses. Callers set giGarmentType and the
''' other global flags. GetFormNameForCreateStyle then picks a form name, and ShowForm opens that
''' form and points shared globals such as gActiveCAD, gsDrawFrontCAD, gsDrawBackCAD, CAD2, CAD3 and
''' webSummary at its controls. gsFormFlag holds the current screen and gsPrevFormLoadedFlag the
''' previous one; HideForm and UnloadForms act on the first, and UnloadPrevFormLoaded acts on the
''' second. When udtGlobal.InterfaceStyle is 0 and neither gbOpenFromDesigner nor gbLoadStyle is
''' set, every garment screen request is redirected to frmDesigner. ResetDefaults and KillTempFiles
''' restore factory settings and clear the temporary files under the Contents folder.
''' </summary>
Module modStartUp

    ''' <summary>
    ''' Rebuilds the screen after a garment type change: UpdateConfigSettings and DrawWomen run
    ''' first, then the previous screen is disposed and the screen for giGarmentType is shown.
    ''' giGarmentType must already hold the new type, because the form name is derived from it
    ''' inside this sub.
    ''' </summary>
    Friend Sub ChangeGarmentType()
        ' Reset to False here; within this module only HideForm sets it to True, and ShowForm
        ' clears it again on entry.
        gbHideForm = False
        UpdateConfigSettings()
        DrawWomen()
        ' Disposes whichever screen gsPrevFormLoadedFlag names; a name with no case there, such as
        ' frmReport, is left loaded.
        UnloadPrevFormLoaded()
        ' The name stored here can be replaced inside ShowForm: in designer mode it becomes
        ' frmDesigner, and a name with no case in ShowForm, such as frmJackets, ends up as
        ' frmSlopers or frmDesigner.
        gsFormFlag = GetFormNameForCreateStyle()
        ShowForm(gsFormFlag)

    End Sub
    ''' <summary>
    ''' Replaces the design and fit defaults with factory settings and reloads the combo boxes of
    ''' the current garment type. Both groups follow the same order: delete the current record if
    ''' one exists, delete the temp record if one exists, then load the factory values.
    ''' </summary>
    Friend Sub ResetDefaults()

        ' With On Error Resume Next, any failing call is skipped without a message and the next
        ' statement runs, so a failed delete still lets the factory load and the combo box reload
        ' go ahead.
        On Error Resume Next
        'First Delete the Current Design Settings
        If CheckforDesignDefaultsRecord() = True Then
            DeleteDesignDefaultsRecord()
        End If
        'Next Delete the Temp Design Settings
        If CheckforTempDesignDefaultsRecord() = True Then
            DeleteTempDesignDefaultsRecord()
        End If
        'Last Update to the factory defaults
        LoadFactoryDesignDefaultSettings()
        'First Delete the Current Fit Settings
        If CheckforFitDefaultsRecord() = True Then
            DeleteFitDefaultsRecord()
        End If
        'Next Delete the Temp Fit Settings
        If CheckforTempFitDefaultsRecord() = True Then
            DeleteTempFitDefaultsRecord()
        End If
        'Last Update to the factory defaults
        LoadFactoryFitDefaultSettings()

        ' Only the combo boxes for the type in giGarmentType are reloaded; a type with no case
        ' here reloads none of its own boxes and only gets the ease reload below.
        Select Case giGarmentType
            Case gtSloper 'Sloper
                'Reload the Flats Combobox
                LoadSloperComboBoxes()

            ' Tops, dresses and jumpsuits each reload the sleeve and collar boxes as well as their
            ' own boxes.
            Case gtTop 'Blouse
                'Preload the Back Ease Combobox
                LoadBlouseComboBoxes()
                'Reload the Sleeve Comboboxes
                LoadSleeveComboBoxes()
                'Preload the Collar Comboboxes
                LoadCollarComboBoxes()

            Case gtDress 'Dress
                'Preload the Back Ease Combobox
                LoadDressComboBoxes()
                'Reload the Sleeve Comboboxes
                LoadSleeveComboBoxes()
                'Preload the Collar Comboboxes
                LoadCollarComboBoxes()

            Case gtJumpsuit 'Jumpsuits
                'Preload the Back Ease Combobox
                LoadJumpsuitComboBoxes()
                'Reload the Sleeve Comboboxes
                LoadSleeveComboBoxes()
                'Preload the Collar Comboboxes
                LoadCollarComboBoxes()

            ' Pants and skirts reload only their own boxes, without sleeves or collars.
            Case gtPants 'Pants
                'Reload the comboboxes
                LoadPantsComboBoxes()

            Case gtSkirt 'Skirt
                'Reload the comboboxes
                LoadSkirtComboBoxes()

        End Select

        ' Every type except the sloper gets the ease boxes, including types that matched no case
        ' above.
        If giGarmentType <> gtSloper Then
            'Reload the ease comboboxes
            LoadEaseComboBoxes()
        End If

    End Sub
    ''' <summary>
    ''' Returns True when gsFormFlag names one of the seven single-garment style screens.
    ''' frmAccessories, frmSheaths and frmDesigner are not in the list and give False, while
    ''' frmJackets is in it. For example, after ShowForm redirects a dress to the designer,
    ''' gsFormFlag is frmDesigner and this returns False.
    ''' </summary>
    Friend Function GetStyleScreenFlag() As Boolean

        Select Case gsFormFlag
            Case "frmSlopers", "frmBlouses", "frmDresses", "frmJackets", "frmJumpsuits", "frmPants", "frmSkirts"
                Return True
        End Select

        Return (False)

    End Function
    ''' <summary>
    ''' Runs the same test as GetStyleScreenFlag against gsPrevFormLoadedFlag, so callers can tell
    ''' whether the screen being left was a style screen. The two name lists are separate copies and
    ''' must be edited together when a style screen is added.
    ''' </summary>
    Friend Function GetPreviousStyleScreenFlag() As Boolean

        Select Case gsPrevFormLoadedFlag
            Case "frmSlopers", "frmBlouses", "frmDresses", "frmJackets", "frmJumpsuits", "frmPants", "frmSkirts"
                Return True
        End Select

        Return (False)

    End Function
    ''' <summary>
    ''' Opens the style screen for giGarmentType and then fills its controls with the matching Load
    ''' routine. The wait cursor stays on for the whole call and is restored in Finally, even when
    ''' an error is reported.
    ''' </summary>
    Friend Sub OpenPatterns()

        Try

            frmMain.Cursor = Cursors.WaitCursor
            ' 0 is the value GetGarmentTypeForWildStyles returns when nothing is selected; in that
            ' case, when gbOpenWithStyle is set, the type saved last in
            ' udtGlobal.LastSavedGarmentType is used instead.
            If giGarmentType = 0 And gbOpenWithStyle = True Then giGarmentType = udtGlobal.LastSavedGarmentType 'These wildstyles open all types of garments
            ' Computed after the fallback above so that the form name follows the final garment
            ' type.
            gsFormFlag = GetFormNameForCreateStyle()

            ' Each case shows the form before loading its controls. ShowForm may open frmDesigner
            ' instead of the named form, and the Load routine for the type still runs afterwards.
            ' A type that matches no case shows nothing, and only the cursor changes.
            Select Case giGarmentType
                Case gtSloper
                    ShowForm(gsFormFlag)
                    LoadSloperControls()
                Case gtTop
                    ShowForm(gsFormFlag)
                    LoadBlouseControls()
                Case gtDress
                    ShowForm(gsFormFlag)
                    LoadDressControls()
                Case gtJumpsuit
                    ShowForm(gsFormFlag)
                    LoadJumpsuitControls()
                Case gtPants
                    ShowForm(gsFormFlag)
                    LoadPantControls()
                Case gtSkirt
                    ShowForm(gsFormFlag)
                    LoadSkirtControls()
                Case gtAccessories
                    ShowForm(gsFormFlag)
                    LoadAccessoriesControls()

            End Select

        Catch ex As Exception
            ' Errors from the show or load steps are passed with this method's name to
            ' GeneralError and are not rethrown.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        Finally
            frmMain.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Maps the garment type text used by the wild styles to a number, for example "Skirts" to 8.
    ''' The text must match one of the listed strings; "Fit Garment", the spelling GetGarmentType
    ''' produces, has no case here and returns 0.
    ''' </summary>
    Friend Function GetGarmentTypeForWildStyles(ByVal sGarmentType As String) As Integer
        Select Case sGarmentType
            Case ""
                Return (0) 'Nothing is selected

            Case "Fit Garments"
                Return (1)

            Case "Tops/Sheaths/Jackets"
                Return (2)

            Case "Dresses"
                Return (3)

            Case "Jackets"
                Return (4) 'This need to be checked

            Case "Jumpsuits"
                Return (5)

            Case "Pants"
                Return (6)

            Case "Skirts"
                Return (8)

            Case "Accessories"
                Return (9)

        End Select

        ' Reached for any unmatched text, giving the same 0 as the empty case.
        Return (0)

    End Function
    ''' <summary>
    ''' Returns the singular display name of a garment type, with a space in "Fit Garment". Any
    ''' value with no case falls back to the fit garment name, so callers always get text.
    ''' </summary>
    Friend Function GetGarmentType(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper
                Return ("Fit Garment")

            Case gtTop
                Return ("Top")

            Case gtDress
                Return ("Dress")

            Case gtJumpsuit
                Return ("Jumpsuit")

            Case gtPants
                Return ("Pants")

            Case gtSkirt
                Return ("Skirt")

            Case gtAccessories
                Return ("Accessory")

        End Select

        Return ("Fit Garment")

    End Function
    ''' <summary>
    ''' Same mapping as GetGarmentType but with the designer's spellings: no space in FitGarment and
    ''' the plural Accessories. Unlisted types fall back to FitGarment.
    ''' </summary>
    Friend Function GetGarmentTypeForDesigner(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper
                Return ("FitGarment")

            Case gtTop
                Return ("Top")

            Case gtDress
                Return ("Dress")

            Case gtJumpsuit
                Return ("Jumpsuit")

            Case gtPants
                Return ("Pants")

            Case gtSkirt
                Return ("Skirt")

            Case gtAccessories
                Return ("Accessories")

        End Select

        Return ("FitGarment")

    End Function
    ''' <summary>
    ''' Turns the global giGarmentType into the screen name that ShowForm expects. It is the only
    ''' mapping in this module with cases for gtJacket and gtSheath; ShowForm has no case for
    ''' frmJackets or frmSheaths, so those names go to its Case Else.
    ''' </summary>
    Friend Function GetFormNameForCreateStyle() As String

        Select Case giGarmentType
            Case gtSloper
                Return ("frmSlopers")

            Case gtTop
                Return ("frmBlouses")

            Case gtDress
                Return ("frmDresses")

            Case gtJacket
                Return ("frmJackets")

            Case gtJumpsuit
                Return ("frmJumpsuits")

            Case gtPants
                Return ("frmPants")

            Case gtSheath
                Return ("frmSheaths")

            Case gtSkirt
                Return ("frmSkirts")

            Case gtAccessories
                Return ("frmAccessories")

        End Select

        ' Any unlisted type opens the sloper screen name.
        Return "frmSlopers"

    End Function
    ''' <summary>
    ''' Returns the plural name of a garment type; unlisted types return FitGarments. The folder
    ''' names built by GetGarmentTypeForSummaries and GetGarmentTypeForPatterns use the same words.
    ''' </summary>
    Friend Function GetGarmentTypeForSave(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper
                Return ("FitGarments")

            Case gtTop
                Return ("Tops")

            Case gtDress
                Return ("Dresses")

            Case gtJumpsuit
                Return ("Jumpsuits")

            Case gtPants
                Return ("Pants")

            Case gtSkirt
                Return ("Skirts")

            Case gtAccessories
                Return ("Accessories") 'this is where the records are saved

        End Select

        Return ("FitGarments")

    End Function
    ''' <summary>
    ''' Returns the same text as GetGarmentTypeForSave for every input, so a change to one mapping
    ''' that must stay in step has to be made in both.
    ''' </summary>
    Friend Function GetGarmentTypeForDesignerMainStyles(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper
                Return ("FitGarments")

            Case gtTop
                Return ("Tops")

            Case gtDress
                Return ("Dresses")

            Case gtJumpsuit
                Return ("Jumpsuits")

            Case gtPants
                Return ("Pants")

            Case gtSkirt
                Return ("Skirts")

            Case gtAccessories
                Return ("Accessories")

        End Select

        Return ("FitGarments")

    End Function
    ''' <summary>
    ''' Builds the summaries folder for a garment type by appending \Summaries\ and the plural name
    ''' to gsSystemPath. For example, with gsSystemPath set to P and a type of gtDress the result is
    ''' P\Summaries\Dresses, and an unlisted type gives P\Summaries\FitGarments.
    ''' </summary>
    Friend Function GetGarmentTypeForSummaries(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper 'Sloper
                Return (gsSystemPath & "\Summaries\FitGarments")

            Case gtTop 'Blouse
                Return (gsSystemPath & "\Summaries\Tops")

            Case gtDress 'Dress
                Return (gsSystemPath & "\Summaries\Dresses")

            Case gtJumpsuit 'Jumpsuits
                Return (gsSystemPath & "\Summaries\Jumpsuits")

            Case gtPants 'Pants/Shorts
                Return (gsSystemPath & "\Summaries\Pants")

            Case gtSkirt 'Skirt
                Return (gsSystemPath & "\Summaries\Skirts")

            Case gtAccessories 'Accessories
                Return (gsSystemPath & "\Summaries\Accessories")

        End Select

        Return (gsSystemPath & "\Summaries\FitGarments")

    End Function
    ''' <summary>
    ''' Builds the type part of a style name from the global giGarmentType, not from a parameter,
    ''' with an underscore in Fit_Garment; unlisted types fall back to Fit_Garment.
    ''' </summary>
    Friend Function GetGarmentTypeForStyleName() As String

        Select Case giGarmentType
            Case gtSloper 'Sloper
                Return ("Fit_Garment")

            Case gtTop 'Blouse
                Return ("Top")

            Case gtDress 'Dress
                Return ("Dress")

            Case gtJumpsuit
                Return ("Jumpsuit")

            Case gtPants
                Return ("Pants")

            Case gtSkirt
                Return ("Skirt")

            Case gtAccessories
                Return ("Accessory")


        End Select

        Return ("Fit_Garment")

    End Function
    ''' <summary>
    ''' Opens the screen named by sFormFlag as an MDI child of frmMain and points the shared CAD,
    ''' picture and summary globals at that screen's controls. For garment screens it also writes
    ''' gsFormFlag and giGarmentType, so values the caller set before the call can change. Any
    ''' exception is passed to GeneralError.
    ''' </summary>
    Friend Sub ShowForm(ByVal sFormFlag As String)

        Try

            ' Cleared on every call; within this module, HideForm is what sets it back to True.
            gbHideForm = False
            ' Screens are matched on their exact name string; a name with no case reaches Case
            ' Else, which always opens a garment screen.
            Select Case sFormFlag

                Case "frmWelcome"
                    frmWelcome.MdiParent = frmMain
                    frmWelcome.WindowState = FormWindowState.Maximized
                    frmWelcome.Show()

                Case "frmSettings"
                    frmSettings.MdiParent = frmMain
                    frmSettings.WindowState = FormWindowState.Maximized
                    frmSettings.Show()

                Case "frmMeasure"
                    frmMeasure.MdiParent = frmMain
                    frmMeasure.WindowState = FormWindowState.Maximized
                    frmMeasure.Show()

                Case "frmClients"
                    frmClients.MdiParent = frmMain
                    frmClients.WindowState = FormWindowState.Maximized
                    frmClients.Show()

                Case "frmReport"
                    frmReport.MdiParent = frmMain
                    frmReport.WindowState = FormWindowState.Maximized
                    frmReport.Show()

                Case "frmDefaults"
                    frmDefaults.MdiParent = frmMain
                    frmDefaults.WindowState = FormWindowState.Maximized
                    frmDefaults.Show()

                ' frmSave, frmStyleName and frmReprint are shown without being maximized, unlike
                ' the other screens.
                Case "frmSave"
                    frmSave.MdiParent = frmMain
                    frmSave.Show()

                Case "frmStyleName"
                    frmStyleName.MdiParent = frmMain
                    frmStyleName.Show() 'When they cancel from here, it must hide the screen NOT dispose the form

                Case "frmFullScreen"
                    frmFullScreen.MdiParent = frmMain
                    frmFullScreen.WindowState = FormWindowState.Maximized
                    frmFullScreen.Show()

                Case "frmGuideSheet"
                    frmGuideSheet.MdiParent = frmMain
                    frmGuideSheet.WindowState = FormWindowState.Maximized
                    frmGuideSheet.Show()

                Case "frmReprint"
                    frmReprint.MdiParent = frmMain
                    frmReprint.Show()

                Case "frmCatalog"
                    ' The catalog and wild styles screens set only the two drawing targets;
                    ' gActiveCAD and the CAD2 and CAD3 references keep whatever an earlier screen
                    ' set.
                    gsDrawFrontCAD = frmCatalog.CAD2 'For drawpicFront
                    gsDrawBackCAD = frmCatalog.CAD3 'For drawpicBack
                    frmCatalog.MdiParent = frmMain
                    frmCatalog.WindowState = FormWindowState.Maximized
                    frmCatalog.Show()

                Case "frmWildStyles"
                    gsDrawFrontCAD = frmWildStyles.CAD2 'For drawpicFront
                    gsDrawBackCAD = frmWildStyles.CAD3 'For drawpicBack
                    frmWildStyles.MdiParent = frmMain
                    frmWildStyles.WindowState = FormWindowState.Maximized
                    frmWildStyles.Show()

                Case "frmCollections"
                    frmCollections.MdiParent = frmMain
                    frmCollections.WindowState = FormWindowState.Maximized
                    frmCollections.Show()

                Case "frmPrint"
                    ' The print screen is the only one here that points gActiveCAD at CADAll, and
                    ' it also sets the CAD2 and CAD3 references along with the drawing targets.
                    gActiveCAD = frmPrint.CADAll 'Always prints from CADAll
                    gsDrawFrontCAD = frmPrint.CAD2 'For drawpicFront
                    gsDrawBackCAD = frmPrint.CAD3 'For drawpicBack

                    'Set for reference
                    CAD2 = frmPrint.CAD2
                    CAD3 = frmPrint.CAD3

                    frmPrint.MdiParent = frmMain
                    frmPrint.WindowState = FormWindowState.Maximized
                    frmPrint.Show()

                Case "frmSlopers"
                    ' Designer mode: a udtGlobal.InterfaceStyle of 0, with neither
                    ' gbOpenFromDesigner nor gbLoadStyle set, sends the request to frmDesigner.
                    ' The same three-part test guards each garment case and Case Else.
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        ' The designer branch records frmDesigner in gsFormFlag and copies the
                        ' garment type into udtDefault.GarmentType as well as giGarmentType. Here
                        ' it does not set gActiveCAD, picStyleFront, picStyleBack or
                        ' webDimensions, so those keep their earlier values.
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtSloper
                        udtDefault.GarmentType = gtSloper
                        giComponentFlag = 1 'Get the Garment Name
                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3
                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                    Else

                        'Set for the slopers
                        gActiveCAD = frmSlopers.CAD1 'Always prints from CAD1 for single compnenet designs
                        ' Style-screen branch: gActiveCAD goes to the screen's CAD1, the drawing
                        ' targets go to CAD2 and CAD3, and the picture and web controls are
                        ' captured before the form is shown.
                        gsDrawFrontCAD = frmSlopers.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmSlopers.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmSlopers.CAD2
                        CAD3 = frmSlopers.CAD3
                        picStyleFront = frmSlopers.picStylePicFront
                        picStyleBack = frmSlopers.picStylePicBack
                        webSummary = frmSlopers.webSummary
                        webDimensions = frmSlopers.webDimensions

                        ' Writing gsFormFlag and giGarmentType inside ShowForm keeps them matched
                        ' to the screen actually opened.
                        gsFormFlag = "frmSlopers"
                        giGarmentType = gtSloper
                        frmSlopers.MdiParent = frmMain
                        frmSlopers.WindowState = FormWindowState.Maximized
                        frmSlopers.Show()
                    End If

                Case "frmBlouses"
                    ' Same designer test as the sloper case; for tops only the garment type
                    ' differs.
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtTop
                        udtDefault.GarmentType = gtTop
                        giComponentFlag = 1 'Get the Garment Name
                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3
                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                    Else
                        'Set for the slopers
                        gActiveCAD = frmBlouses.CAD1 'Always prints from CAD1 for single compnenet designs
                        gsDrawFrontCAD = frmBlouses.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmBlouses.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmBlouses.CAD2
                        CAD3 = frmBlouses.CAD3
                        picStyleFront = frmBlouses.picStylePicFront
                        picStyleBack = frmBlouses.picStylePicBack
                        webSummary = frmBlouses.webSummary
                        webDimensions = frmBlouses.webDimensions

                        gsFormFlag = "frmBlouses"
                        giGarmentType = gtTop
                        frmBlouses.MdiParent = frmMain
                        frmBlouses.WindowState = FormWindowState.Maximized
                        frmBlouses.Show()
                    End If

                Case "frmDresses"
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtDress
                        udtDefault.GarmentType = gtDress
                        giComponentFlag = 1 'Get the Garment Name

                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3
                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                    Else
                        'Set for the slopers
                        gActiveCAD = frmDresses.CAD1 'Always prints from CAD1 for single component designs
                        gsDrawFrontCAD = frmDresses.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmDresses.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmDresses.CAD2
                        CAD3 = frmDresses.CAD3
                        picStyleFront = frmDresses.picStylePicFront
                        picStyleBack = frmDresses.picStylePicBack
                        webSummary = frmDresses.webSummary
                        webDimensions = frmDresses.webDimensions

                        gsFormFlag = "frmDresses"
                        giGarmentType = gtDress
                        frmDresses.MdiParent = frmMain
                        frmDresses.WindowState = FormWindowState.Maximized
                        frmDresses.Show()
                    End If

                Case "frmJumpsuits"
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtJumpsuit
                        udtDefault.GarmentType = gtJumpsuit
                        giComponentFlag = 1 'Get the Garment Name
                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3
                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                    Else

                        'Set for the slopers
                        gActiveCAD = frmJumpsuits.CAD1 'Always prints from CAD1 for single component designs
                        gsDrawFrontCAD = frmJumpsuits.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmJumpsuits.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmJumpsuits.CAD2
                        CAD3 = frmJumpsuits.CAD3
                        picStyleFront = frmJumpsuits.picStylePicFront
                        picStyleBack = frmJumpsuits.picStylePicBack
                        webSummary = frmJumpsuits.webSummary
                        webDimensions = frmJumpsuits.webDimensions

                        gsFormFlag = "frmJumpsuits"
                        giGarmentType = gtJumpsuit
                        frmJumpsuits.MdiParent = frmMain
                        frmJumpsuits.WindowState = FormWindowState.Maximized
                        frmJumpsuits.Show()
                    End If

                Case "frmPants"
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtPants
                        udtDefault.GarmentType = gtPants
                        ' Pants and skirts set giComponentFlag to 5, where the other garments set
                        ' 1.
                        giComponentFlag = 5 'Get the Garment Name

                        ' In the pants and skirt designer branches the form is shown before the
                        ' references are taken, and gActiveCAD is set to frmDesigner.CAD1. The
                        ' other designer branches set the references first and leave gActiveCAD
                        ' unchanged.
                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3

                        gActiveCAD = frmDesigner.CAD1

                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                    Else

                        'Set for the slopers
                        gActiveCAD = frmPants.CAD1 'Always prints from CAD1 for single component designs
                        gsDrawFrontCAD = frmPants.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmPants.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmPants.CAD2
                        CAD3 = frmPants.CAD3
                        picStyleFront = frmPants.picStylePicFront
                        picStyleBack = frmPants.picStylePicBack
                        webSummary = frmPants.webSummary
                        webDimensions = frmPants.webDimensions

                        gsFormFlag = "frmPants"
                        giGarmentType = gtPants
                        frmPants.MdiParent = frmMain
                        frmPants.WindowState = FormWindowState.Maximized
                        frmPants.Show()
                    End If

                Case "frmSkirts"
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtSkirt
                        udtDefault.GarmentType = gtSkirt ' the udtDefault is set from siGarmentType in Settings
                        giComponentFlag = 5
                        'giComponentFlag was to 5 to open the pants automatically, when opens to dresses just first time, so I added udtDefault.GarmentType = 8 to load the garmenttype of the selected wildstyle

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3

                        gActiveCAD = frmDesigner.CAD1

                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                    Else
                        'Set for the slopers
                        gActiveCAD = frmSkirts.CAD1 'Always prints from CAD1 for single compnenet designs
                        gsDrawFrontCAD = frmSkirts.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmSkirts.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmSkirts.CAD2
                        CAD3 = frmSkirts.CAD3
                        picStyleFront = frmSkirts.picStylePicFront
                        picStyleBack = frmSkirts.picStylePicBack
                        webSummary = frmSkirts.webSummary
                        webDimensions = frmSkirts.webDimensions

                        gsFormFlag = "frmSkirts"
                        giGarmentType = gtSkirt
                        frmSkirts.MdiParent = frmMain
                        frmSkirts.WindowState = FormWindowState.Maximized
                        frmSkirts.Show()
                    End If

                ' Accessories use the same two branches as the other garments.
                Case "frmAccessories"
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtAccessories
                        udtDefault.GarmentType = gtAccessories
                        giComponentFlag = 1 'Get the Garment Name
                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3
                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                    Else

                        'Set for the slopers
                        gActiveCAD = frmAccessories.CAD1 'Always prints from CAD1 for single compnenet designs
                        gsDrawFrontCAD = frmAccessories.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmAccessories.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmAccessories.CAD2
                        CAD3 = frmAccessories.CAD3
                        ' Only the front picture is captured here; picStyleBack and webDimensions
                        ' keep the values of the screen opened before.
                        picStyleFront = frmAccessories.picStylePicFront
                        webSummary = frmAccessories.webSummary

                        gsFormFlag = "frmAccessories"
                        giGarmentType = gtAccessories
                        frmAccessories.MdiParent = frmMain
                        frmAccessories.WindowState = FormWindowState.Maximized
                        frmAccessories.Show()
                    End If

                ' Reached for any name not listed above, including frmJackets and frmSheaths from
                ' GetFormNameForCreateStyle. In designer mode it opens frmDesigner as a top;
                ' otherwise it opens frmSlopers.
                Case Else
                    'Should never get here, making the form go to designer
                    If udtGlobal.InterfaceStyle = 0 And gbOpenFromDesigner = False And gbLoadStyle = False Then
                        gsFormFlag = "frmDesigner"
                        giGarmentType = gtTop
                        udtDefault.GarmentType = gtTop
                        giComponentFlag = 1 'Get the Garment Name

                        'Set for reference
                        gsDrawFrontCAD = frmDesigner.CAD2
                        gsDrawBackCAD = frmDesigner.CAD3

                        CAD2 = frmDesigner.CAD2
                        CAD3 = frmDesigner.CAD3
                        webSummary = frmDesigner.webSummary

                        frmDesigner.MdiParent = frmMain
                        frmDesigner.WindowState = FormWindowState.Maximized
                        frmDesigner.Show()

                    Else
                        'Set for the slopers
                        gActiveCAD = frmSlopers.CAD1 'Always prints from CAD1 for single compnenet designs
                        gsDrawFrontCAD = frmSlopers.CAD2 'For drawpicFront
                        gsDrawBackCAD = frmSlopers.CAD3 'For drawpicBack

                        'Set for reference
                        CAD2 = frmSlopers.CAD2
                        CAD3 = frmSlopers.CAD3
                        picStyleFront = frmSlopers.picStylePicFront
                        picStyleBack = frmSlopers.picStylePicBack
                        webSummary = frmSlopers.webSummary
                        webDimensions = frmSlopers.webDimensions

                        ' Because the garment type is set to gtSloper here, an unknown name such
                        ' as frmJackets outside designer mode leaves giGarmentType equal to
                        ' gtSloper.
                        gsFormFlag = "frmSlopers"
                        giGarmentType = gtSloper
                        frmSlopers.MdiParent = frmMain
                        frmSlopers.WindowState = FormWindowState.Maximized
                        frmSlopers.Show()
                    End If


            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Hides the screen named by gsFormFlag without disposing it. gbHideForm becomes True only for
    ''' the garment screens and frmDesigner; hiding any other screen leaves the flag as it was.
    ''' Unlisted names, such as frmDefaults or frmGuideSheet, are not hidden.
    ''' </summary>
    Friend Sub HideForm()

        ' Matched on the current screen name only; the previous screen is not hidden here.
        Select Case gsFormFlag

            Case "frmWelcome"
                frmWelcome.Hide()

            Case "frmSettings"
                frmSettings.Hide()

            Case "frmClients"
                frmClients.Hide()

            Case "frmReport"
                frmReport.Hide()

            Case "frmMeasure"
                frmMeasure.Hide()

            Case "frmPrint"
                frmPrint.Hide()

            Case "frmSave"
                frmSave.Hide()

            Case "frmCatalog"
                frmCatalog.Hide()

            Case "frmWildStyles"
                frmWildStyles.Hide()

            Case "frmSlopers"
                frmSlopers.Hide()

                gbHideForm = True

            Case "frmBlouses"
                frmBlouses.Hide()

                gbHideForm = True


            Case "frmDresses"
                frmDresses.Hide()

                gbHideForm = True

            Case "frmJumpsuits"
                frmJumpsuits.Hide()

                gbHideForm = True

            Case "frmPants"
                frmPants.Hide()

                gbHideForm = True

            Case "frmSkirts"
                frmSkirts.Hide()

                gbHideForm = True

            Case "frmAccessories"
                frmAccessories.Hide()

                gbHideForm = True

            Case "frmDesigner"
                frmDesigner.Hide()

                gbHideForm = True
        End Select

    End Sub
    ''' <summary>
    ''' Disposes the screen named by gsPrevFormLoadedFlag, which this module reads but never writes.
    ''' frmReport, frmDefaults and other unlisted names are not disposed.
    ''' </summary>
    Friend Sub UnloadPrevFormLoaded()

        Select Case gsPrevFormLoadedFlag

            Case "frmWelcome"
                frmWelcome.Dispose()

            Case "frmClients"
                frmClients.Dispose()

            Case "frmSettings"
                frmSettings.Dispose()

            Case "frmMeasure"
                frmMeasure.Dispose()

            Case "frmPrint"
                frmPrint.Dispose()

            Case "frmSave"
                frmSave.Dispose()

            Case "frmCatalog"
                frmCatalog.Dispose()

            Case "frmWildStyles"
                frmWildStyles.Dispose()

            Case "frmSlopers"
                frmSlopers.Dispose()

            Case "frmBlouses"
                frmBlouses.Dispose()

            Case "frmDresses"
                frmDresses.Dispose()

            Case "frmJumpsuits"
                frmJumpsuits.Dispose()

            Case "frmPants"
                frmPants.Dispose()

            Case "frmSkirts"
                frmSkirts.Dispose()

            Case "frmAccessories"
                frmAccessories.Dispose()

            Case "frmDesigner"
                frmDesigner.Dispose()

        End Select

    End Sub

    ''' <summary>
    ''' Disposes the current screen named by gsFormFlag and then resets gsFormFlag to frmWelcome,
    ''' even when the name matched no case and nothing was disposed.
    ''' </summary>
    Friend Sub UnloadForms()

        'This draws the women back into the CADs
        If gsPrevFormLoadedFlag = "frmMeasure" Then
            ' Checked before the dispose, and against gsPrevFormLoadedFlag rather than the current
            ' screen.
            DrawWomen()
        End If

        Select Case gsFormFlag

            Case "frmWelcome"
                frmWelcome.Dispose()

            Case "frmClients"
                frmClients.Dispose()

            Case "frmSettings"
                frmSettings.Dispose()

            Case "frmMeasure"
                frmMeasure.Dispose()

            Case "frmPrint"
                frmPrint.Dispose()

            Case "frmSave"
                frmSave.Dispose()

            Case "frmCatalog"
                frmCatalog.Dispose()

            Case "frmWildStyles"
                frmWildStyles.Dispose()

            Case "frmSlopers"
                frmSlopers.Dispose()

            Case "frmBlouses"
                frmBlouses.Dispose()

            Case "frmDresses"
                frmDresses.Dispose()

            Case "frmJumpsuits"
                frmJumpsuits.Dispose()

            Case "frmPants"
                frmPants.Dispose()

            Case "frmSkirts"
                frmSkirts.Dispose()

            Case "frmAccessories"
                frmAccessories.Dispose()

            Case "frmDesigner"
                frmDesigner.Dispose()

        End Select

        'Default the system
        gsFormFlag = "frmWelcome"

    End Sub
    'This routine will terminate all temporary files
    'leaving the contents folder empty just as the different garments
    Friend Sub KillTempFiles()

        ' Deletes the temporary pattern files, HTML pages, preview images and undo files under
        ' gsSystemPath\Contents. sPathAndFileName is reused for each file in turn.
        Dim strWork As String = ""
        Dim sContentsPath As String = ""
        Dim sPathAndFileName As String = ""

        'Make sure we do not kill the temp las file if it is still writing data to it

        Try

            'Set the dir.
            sContentsPath = gsSystemPath & "\Contents\"

            'Check to ensure that all the las files have not been killed yet.
            'If so, then they have been documented, named and the next document is automatically set.
            'If not, then the temp las was not used.
            'Each style screen if used will have a default las file style name location

            'Kill the temp las files that are going to be used, by checking each one and display the message to that effect.
            sPathAndFileName = sContentsPath & "torso.las"

            ' Every delete uses the same guard: the file must exist and FileInUse must report it
            ' free. And does not short-circuit in VB, so FileInUse is called even for a missing
            ' file.
            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            sPathAndFileName = sContentsPath & "collar.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If


            sPathAndFileName = sContentsPath & "sleeve.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            sPathAndFileName = sContentsPath & "lower.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            sPathAndFileName = sContentsPath & "pocket.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If


            sPathAndFileName = sContentsPath & "facing.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            sPathAndFileName = sContentsPath & "patterns.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            ' Each file is checked on its own, so a file that is in use is skipped and the others
            ' are still removed.
            sPathAndFileName = sContentsPath & "temp.las"

            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            'Kill the Summary tmp HTML page so it is no longer available in the contents folder
            sPathAndFileName = sContentsPath & "HTML\Summary.htm"
            ' The HTML pages sit in the HTML subfolder of Contents and use the same guard.
            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If
            'Kill the GuideSheet the tmp HTML page so it is no longer available in the contents folder
            sPathAndFileName = sContentsPath & "HTML\GuideSheet.htm"
            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If
            'Kill the Glossary html page so it is no longer available in the contents folder
            sPathAndFileName = sContentsPath & "HTML\Glossary.htm"
            If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                Kill(sPathAndFileName)
            End If

            'Delete the graphic pngs
            If gsFormFlag <> "frmPrint" And gsFormFlag <> "frmGuideSheet" Then
                'We need to leave these CADs open so we can delete them when we go to print new pictures

                sPathAndFileName = gsSystemPath & "\Contents\Images\Temp_Front.png"

                ' The two preview images are kept while frmPrint or frmGuideSheet is the current
                ' screen, and are deleted from any other screen.
                If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                    Kill(sPathAndFileName)
                End If


                sPathAndFileName = gsSystemPath & "\Contents\Images\Temp_Back.png"

                If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                    Kill(sPathAndFileName)
                End If

            End If

            'If in debug mode do not delete the undos to allow testing
            If gbReleaseMode = True Then

                ' Undo files are removed only when gbReleaseMode is True. The loop covers indexes
                ' 0 to 25, which is 26 files; undo files with higher numbers are left alone.
                For IndexA As Integer = 0 To 25

                    ' For example, IndexA 3 gives Contents\Undo\TempUndo3.las under gsSystemPath.
                    sPathAndFileName = sContentsPath & "Undo\TempUndo" & CStr(IndexA) & ".las"
                    If FileIO.FileSystem.FileExists(sPathAndFileName) = True And FileInUse(sPathAndFileName) = False Then
                        Kill(sPathAndFileName)
                    End If

                Next IndexA

            End If

        Catch ex As Exception
            ' An exception stops the remaining deletions; it is reported to GeneralError with this
            ' method's name and is not rethrown.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub
    ''' <summary>
    ''' Builds the patterns folder for a garment type in the same way as GetGarmentTypeForSummaries,
    ''' but under \Patterns; an unlisted type gives the FitGarments folder.
    ''' </summary>
    Friend Function GetGarmentTypeForPatterns(ByVal iGarmentType As Integer) As String

        Select Case iGarmentType
            Case gtSloper 'Sloper
                Return gsSystemPath & "\Patterns\FitGarments"  'was Slopers

            Case gtTop 'Blouse
                Return gsSystemPath & "\Patterns\Tops"  'was Blouses

            Case gtDress 'Dress
                Return gsSystemPath & "\Patterns\Dresses"

            Case gtJumpsuit 'Jumpsuits
                Return gsSystemPath & "\Patterns\Jumpsuits"

            Case gtPants 'Pants/Shorts
                Return gsSystemPath & "\Patterns\Pants"

            Case gtSkirt 'Skirt
                Return gsSystemPath & "\Patterns\Skirts"

            Case gtAccessories 'Accessories
                Return gsSystemPath & "\Patterns\Accessories"

        End Select

        Return gsSystemPath & "\Patterns\FitGarments"  'default to slopers

    End Function
End Module
