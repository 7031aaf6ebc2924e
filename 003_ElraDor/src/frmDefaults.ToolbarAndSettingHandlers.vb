' Drives the defaults editor form: it loads saved or settings-based fit and design defaults, fills
' the option controls, and keeps two HTML views up to date. On load, bIsLoading is held True so
' change handlers fired by programmatic updates return early, and the current garment type's
' checkbox and save flag are set directly instead. Focus and click handlers on each setting write
' the chosen value into udtDefault or udtShell where needed, then rebuild the settings help page
' for a topic and show it in webDefault. The garment checkboxes keep the global gbSave* flags in
' step, and Save and Reset read those flags. Garment type, save, reset and tab changes rebuild the
' garment summary shown in webDefaults.
Imports System.IO

Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraTab
Imports DevExpress.XtraTab.ViewInfo
Imports DevExpress.Utils

Partial Public Class frmDefaults
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' Maps a garment type combo index to its garment code. The order must match the item order in
    ''' FillGarmentTypeCombo: index 4 ("Pants") gives gtPants, and reordering either list breaks the
    ''' mapping in both directions.
    ''' </summary>
    Private ReadOnly garmentTypeCodes As Integer() = {gtSloper, gtTop, gtDress, gtJumpsuit, gtPants, gtSkirt}

    Private Sub frmDefaults_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set before any control is touched, so handlers that check it (garment type combo,
            ' garment checkboxes) ignore changes made while loading. The Catch block clears it
            ' again so a failed load does not leave those handlers silenced.
            bIsLoading = True

            ' Both globals are set to this form's name. frmDefaults_Leave later sets gsFormFlag
            ' back to gsPrevFormLoadedFlag.
            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name

            ' Seeds the working record's garment type from the global before any record is loaded.
            udtDefault.GarmentType = giGarmentType

            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadDefaultsControlArrays()


            ' The outcome depends on two inputs. If a saved record exists and the flag is on, the
            ' user chooses: 2 loads the saved records, anything else builds from settings. If
            ' there is no saved record, the flag alone decides: on builds from settings, off loads
            ' saved records for giGarmentType. Because this uses And rather than AndAlso,
            ' CheckforFitDefaultsRecord runs even when the flag is off.
            If CheckforFitDefaultsRecord() And udtGlobal.OpenFitDefaultsFlag Then
                sMsg = "Default settings have been saved for this measurement chart.  Would you like to use these saved default setting?"
                ' Throughout this file, a result of 2 from a two-button CustomBox is treated as
                ' acceptance, and 1 as refusal (see btnDone_Click).
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then
                    LoadFitDefaultsRecord(giGarmentType)
                    LoadDesignDefaultsRecord(giGarmentType)
                Else
                    OpenFitDefaultsWithSettings()
                    OpenDesignDefaultsWithSettings()
                End If
            Else
                If udtGlobal.OpenFitDefaultsFlag Then
                    OpenFitDefaultsWithSettings()
                    OpenDesignDefaultsWithSettings()
                Else
                    LoadFitDefaultsRecord(giGarmentType)
                    LoadDesignDefaultsRecord(giGarmentType)
                End If
            End If

            ' Every branch above has loaded fit and design defaults by this point, so these
            ' fillers always run after a record or settings source has been chosen.
            LoadFitGarmentDefaultComboBoxes()
            LoadDesignDefaultEaseComboBoxes()
            LoadDesignDefaultComboBoxes()
            LoadDefaultSleevePantSettings()
            LoadDefaultSheathSkirtSettings()

            ' Must run before SelectedIndex is set below, because the index refers to these items.
            ' If giGarmentType is not one of the six codes, Array.IndexOf returns -1 and the combo
            ' is left with no selection.
            FillGarmentTypeCombo()

            ' Matches the state chosen by the option button tagged 1 in
            ' optSetDefaults1_CheckedChanged.
            gbSaveDefaults = False

            ' The combo index is the position of the garment type code in garmentTypeCodes. Because
            ' bIsLoading is still True, this does not reload records through cmbGarmentType_SelectedIndexChanged.
            cmbGarmentType.SelectedIndex = Array.IndexOf(garmentTypeCodes, giGarmentType)

            ' An empty FitNotes leaves rtfNotes as it was rather than clearing it.
            If udtDefault.FitNotes <> "" Then
                rtfNotes.Text = udtDefault.FitNotes
            End If

            ' Only the current garment type is flagged and checked here; the other five flags keep
            ' their values. The flag is set by hand because chkGarment1_CheckedChanged returns
            ' early while bIsLoading is True.
            Select Case giGarmentType
                Case gtSloper
                    gbSaveSlopers = True
                    chkGarment1.Checked = True
                Case gtTop
                    gbSaveBlouses = True
                    chkGarment2.Checked = True
                Case gtDress
                    gbSaveDresses = True
                    chkGarment3.Checked = True
                Case gtJumpsuit
                    gbSaveJumpsuits = True
                    chkGarment4.Checked = True
                Case gtPants
                    gbSavePants = True
                    chkGarment5.Checked = True
                Case gtSkirt
                    gbSaveSkirts = True
                    chkGarment6.Checked = True
            End Select

            ' An empty topic builds the initial page. Like every handler below, it navigates only
            ' if the generated file exists.
            GenerateSettingsHTML("")

            If File.Exists(sSettingsHTML) Then
                webDefault.Navigate(sSettingsHTML)
            End If

            frmMain.Cursor = Cursors.Default

            bIsLoading = False
        Catch ex As Exception
            bIsLoading = False
            Cursor = Cursors.Default
            frmMain.Cursor = Cursors.Default
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the six captions in the order of garmentTypeCodes. Nothing is cleared first, so a
    ''' second call would append a duplicate set and break the index-to-code mapping for later
    ''' items.
    ''' </summary>
    Friend Sub FillGarmentTypeCombo()
        cmbGarmentType.Properties.Items.Add("Fit Garments")
        cmbGarmentType.Properties.Items.Add("Tops/Jackets/Sheaths")
        cmbGarmentType.Properties.Items.Add("Dresses")
        cmbGarmentType.Properties.Items.Add("Jumpsuits")
        cmbGarmentType.Properties.Items.Add("Pants")
        cmbGarmentType.Properties.Items.Add("Skirts")
    End Sub

    Private Sub frmDefaults_Leave(sender As Object, e As System.EventArgs) Handles Me.Leave
        gsFormFlag = gsPrevFormLoadedFlag
    End Sub

    ''' <summary>
    ''' Skipped during Load. Otherwise it converts the index to a garment code and loads that type's
    ''' saved fit and design records, not the settings-based ones. It then rebuilds the summary page
    ''' and moves to the summary tab. Example: choosing "Dresses" (index 2) sets
    ''' udtDefault.GarmentType to gtDress.
    ''' </summary>
    Private Sub cmbGarmentType_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbGarmentType.SelectedIndexChanged
        If bIsLoading Then
            Exit Sub
        End If

        udtDefault.GarmentType = garmentTypeCodes(cmbGarmentType.SelectedIndex)

        LoadFitDefaultsRecord(udtDefault.GarmentType)
        LoadDesignDefaultsRecord(udtDefault.GarmentType)

        ' Unlike the settings page, the summary is navigated to without checking first that
        ' sDefaultsHTML exists.
        modDefaultSettingsHTML.GarmentDefaultSettingsHTML(udtDefault.GarmentType)
        webDefaults.Navigate(sDefaultsHTML)

        ' When this is a real page change, tabPref_SelectedPageChanged also fires and rebuilds the
        ' same summary for udtDefault.GarmentType.
        tabPref.SelectedTabPage = tabPref.TabPages(1)
    End Sub

    ''' <summary>
    ''' One handler serves all six checkboxes. It rebuilds every flag from the current checkbox
    ''' states, not just the sender's, so after any user change the six gbSave* flags mirror the
    ''' boxes exactly. It is skipped during Load.
    ''' </summary>
    Private Sub chkGarment1_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkGarment6.CheckedChanged, chkGarment5.CheckedChanged, chkGarment4.CheckedChanged, chkGarment3.CheckedChanged, chkGarment2.CheckedChanged, chkGarment1.CheckedChanged
        If bIsLoading Then
            Exit Sub
        End If

        gbSaveSlopers = chkGarment1.Checked
        gbSaveBlouses = chkGarment2.Checked
        gbSaveDresses = chkGarment3.Checked
        gbSaveJumpsuits = chkGarment4.Checked
        gbSavePants = chkGarment5.Checked
        gbSaveSkirts = chkGarment6.Checked
    End Sub

    ''' <summary>
    ''' The clicked button's Tag selects the mode: 1 clears gbSaveDefaults and 2 sets it. Any other
    ''' tag leaves it unchanged. senderTag is a shared field that many handlers here overwrite.
    ''' </summary>
    Private Sub optSetDefaults1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optSetDefaults2.Click, optSetDefaults1.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        Select Case senderTag
            Case 1
                gbSaveDefaults = False
            Case 2
                gbSaveDefaults = True
        End Select
    End Sub

    ''' <summary>
    ''' Printing happens only in retail mode. The summary is rebuilt for giGarmentType and shown,
    ''' then the same HTML file is loaded into the rich text document. The page style and a footer
    ''' with the chart owner's name are applied before printing. If the file is missing, nothing is
    ''' printed and no message appears.
    ''' </summary>
    Private Sub btnPrint_Click(sender As Object, e As System.EventArgs) Handles btnPrint.ItemClick
        If gbRetailMode Then
            modDefaultSettingsHTML.GarmentDefaultSettingsHTML(giGarmentType)

            If File.Exists(sDefaultsHTML) Then
                webDefaults.Navigate(sDefaultsHTML)
                RTFLoadDocument(sDefaultsHTML)
                SetRTFPageStyle()
                RTFAddPaginationFooter(gsChartFirstName & " " & gsChartLastName, True)
                PrintRTFDocument(True)
            End If
        Else
            sMsg = "This program is running in evaluation mode.  Printing has been disabled."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    ''' <summary>
    ''' The save path: first check that at least one garment checkbox is ticked, then ask for
    ''' confirmation listing the flagged types. On acceptance it persists the globals, shows an
    ''' extra notice for fit garments, refreshes the summary and marks the defaults as saved.
    ''' </summary>
    Private Sub btnSave_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.ItemClick
        Dim ctlChild As Control

        bGarmentSelected = False
        ' Only direct children of scrollGarments are examined, so a CheckEdit nested inside
        ' another container there would not count as a selection.
        For Each ctlChild In scrollGarments.Controls
            If TypeOf ctlChild Is CheckEdit Then
                If CType(ctlChild, CheckEdit).Checked Then bGarmentSelected = True
            End If
        Next

        If Not bGarmentSelected Then
            sMsg = "Please select at least one garment type to save default settings."
            iResponse = CustomBox(sMsg, 1)
        Else
            ' Each flagged type appends its caption with spaces around it. With only Pants and
            ' Skirts flagged, the question reads "...default settings for  Pants  Skirts .  Save
            ' default settings?".
            sMsg = "You have selected to save the current default settings for "
            If gbSaveSlopers Then sMsg &= " Fit Garments "
            If gbSaveBlouses Then sMsg &= " Tops/Sheaths/Jackets "
            If gbSaveDresses Then sMsg &= " Dresses "
            If gbSaveJumpsuits Then sMsg &= " Jumpsuits "
            If gbSavePants Then sMsg &= " Pants "
            If gbSaveSkirts Then sMsg &= " Skirts "
            sMsg += ".  Save default settings?"
            iResponse = CustomBox(sMsg, 2)

            If iResponse = 2 Then
                ' These two calls are the only persistence step. Everything after them informs the
                ' user and refreshes the summary tab.
                SaveFitDefaultGlobals()
                SaveDesignDefaultsGlobals()

                If gbSaveSlopers Then
                    sMsg = "You have selected to save the current default settings for Fit Garments.  These default settings will also apply to the red sloper overlay."

                    iResponse = CustomBox(sMsg, 1)
                End If

                GarmentDefaultSettingsHTML(giGarmentType)
                webDefaults.Navigate(sDefaultsHTML)

                tabPref.SelectedTabPage = tabPref.TabPages(1)

                sMsg = "Default settings have been saved."
                iResponse = CustomBox(sMsg, 1)
                ' Set only when the save is accepted. btnDone_Click skips its unsaved-changes
                ' prompt when this is True.
                bDefaultsSaved = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Factory reset also lists the flagged garment types in its confirmation. On acceptance,
    ''' bDefaultsSaved is set so Done will not prompt. The saved fit and design records are deleted
    ''' if present, factory values are loaded, temporary records are removed, and the combos and
    ''' form controls are refilled from the new values before the summary is rebuilt.
    ''' </summary>
    Private Sub btnFactoryReset_Click(sender As System.Object, e As System.EventArgs) Handles btnReset.ItemClick
        sMsg = "This command will restore all default settings to the program's original default settings for " & gsFirstName & " " & gsLastName & ".  This command cannot be undone.  Reset defaults for "
        If gbSaveSlopers Then sMsg &= " Fit Garments "
        If gbSaveBlouses Then sMsg &= " Tops/Sheaths/Jackets "
        If gbSaveDresses Then sMsg &= " Dresses "
        If gbSaveJumpsuits Then sMsg &= " Jumpsuits "
        If gbSavePants Then sMsg &= " Pants "
        If gbSaveSkirts Then sMsg &= " Skirts "
        sMsg &= "?"

        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            bDefaultsSaved = True
            ' Each delete runs only when its matching Checkfor call reports a record, so resetting
            ' with no saved records skips straight to the factory load.
            If CheckforFitDefaultsRecord() Then DeleteFitDefaultsRecord()
            If CheckforDesignDefaultsRecord() Then DeleteDesignDefaultsRecord()

            LoadFactoryFitDefaultSettings()
            LoadFactoryDesignDefaultSettings()

            If CheckforTempFitDefaultsRecord() Then DeleteTempFitDefaultsRecord()
            If CheckforTempDesignDefaultsRecord() Then DeleteTempDesignDefaultsRecord()

            ' Refills the same groups as Load except LoadDefaultSheathSkirtSettings, which is not
            ' called on this path.
            LoadFitGarmentDefaultComboBoxes()
            LoadDefaultSleevePantSettings()
            LoadDesignDefaultEaseComboBoxes()
            LoadDesignDefaultComboBoxes()

            ResetFitGarmentDefaultsFormControls()
            ResetDefaultsFormControls()

            GarmentDefaultSettingsHTML(giGarmentType)

            webDefaults.Navigate(sDefaultsHTML)

            tabPref.SelectedTabPage = tabPref.TabPages(1)
        End If
    End Sub

    Private Sub btnHelp_Click(sender As System.Object, e As System.EventArgs) Handles btnHelp.ItemClick
        ' Show followed by BringToFront also brings an already open help form to the front.
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnDone_Click(sender As System.Object, e As System.EventArgs) Handles btnDone.ItemClick
        ' Leaving without saving asks first; a reply of 1 keeps the form open. A save or reset
        ' earlier in the session skips the question.
        If Not bDefaultsSaved Then
            sMsg = "Settings have not been saved.  Exit without saving?"
            iResponse = CustomBox(sMsg, 2)
            If iResponse = 1 Then Exit Sub
        End If

        ' After the form is disposed, all six save flags are cleared. Load then starts the next
        ' session with only the current garment type flagged, and control passes to OpenPatterns.
        Me.Dispose()

        gbSaveSlopers = False
        gbSaveBlouses = False
        gbSaveDresses = False
        gbSaveJumpsuits = False
        gbSavePants = False
        gbSaveSkirts = False

        OpenPatterns()
    End Sub

    ''' <summary>
    ''' The clicked option's Tag becomes udtDefault.FDarts. The settings page is then rebuilt for
    ''' the "Front Darts" topic. senderText is also captured from the button caption.
    ''' </summary>
    Private Sub optFDarts0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optFDarts0.Click, optFDarts1.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)
        senderText = CType(sender, CheckEdit).Text

        udtDefault.FDarts = senderTag

        GenerateSettingsHTML("Front Darts")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Stores the clicked waist fit option's Tag in udtDefault.WaistFit, then shows the "Waist Fit"
    ''' help page.
    ''' </summary>
    Private Sub optWaistFit1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optWaistFit3.Click, optWaistFit2.Click, optWaistFit1.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)
        senderText = CType(sender, CheckEdit).Text

        udtDefault.WaistFit = senderTag

        GenerateSettingsHTML("Waist Fit")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Runs on every check change, with no bIsLoading check. A programmatic change during Load
    ''' therefore also writes udtDefault.ZeroEase and rebuilds the settings page.
    ''' </summary>
    Private Sub chkZeroEase_CheckedChanged(sender As Object, e As EventArgs) Handles chkZeroEase.CheckedChanged
        udtDefault.ZeroEase = chkZeroEase.Checked

        GenerateSettingsHTML("Zero Ease")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The value is stored when the box changes, but its help page is shown from the GotFocus
    ''' handler below.
    ''' </summary>
    Private Sub chkWildCut_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkWildCut.CheckedChanged
        udtDefault.WildCut = chkWildCut.Checked
    End Sub

    Private Sub chkWildCut_GotFocus(sender As Object, e As System.EventArgs) Handles chkWildCut.GotFocus
        GenerateSettingsHTML("Wild Cut")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' This and the following GotFocus handlers differ only in the topic string passed to
    ''' GenerateSettingsHTML. The combos only show help here; none of these handlers writes their
    ''' values into udtDefault.
    ''' </summary>
    Private Sub cmbArmhole_GotFocus(sender As Object, e As System.EventArgs) Handles cmbArmhole.GotFocus
        GenerateSettingsHTML("Armhole Depth")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The front and back crotch extension combos share one handler and one topic.
    ''' </summary>
    Private Sub cmbBCrotchExt_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBCrotchExt.GotFocus, cmbFCrotchExt.GotFocus
        GenerateSettingsHTML("Crotch Extension")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Front dart position, back dart position and back torso dart position all show the same "Dart
    ''' Position" topic.
    ''' </summary>
    Private Sub cmbBDartPosition_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBDartPosition.GotFocus
        GenerateSettingsHTML("Dart Position")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbBTorsoDartPos_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBTorsoDartPos.GotFocus
        GenerateSettingsHTML("Dart Position")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The upper and lower dart length combos, front and back, all map to the single "Dart Length"
    ''' topic.
    ''' </summary>
    Private Sub cmbBLDartLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBLDartLength.GotFocus, cmbFLDartLength.GotFocus
        GenerateSettingsHTML("Dart Length")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbBNeckDepth_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBNeckDepth.GotFocus
        GenerateSettingsHTML("Neck Depth")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbBShoulderDart_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBShoulderDartLen.GotFocus
        GenerateSettingsHTML("Back Shoulder Dart Length")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbBUDartLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBUDartLength.GotFocus
        GenerateSettingsHTML("Dart Length")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbBustPt_GotFocus(sender As Object, e As System.EventArgs) Handles cmbBustPt.GotFocus
        GenerateSettingsHTML("Dart Point Horizontal")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCbDrop_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCbDrop.GotFocus
        GenerateSettingsHTML("Cb/Waist Drop")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCfDrop_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCfDrop.GotFocus
        GenerateSettingsHTML("Cf/Waist Drop")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCrotchEase_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCrotchEase.GotFocus
        GenerateSettingsHTML("Crotch Ease")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbDartOverride_GotFocus(sender As Object, e As System.EventArgs) Handles cmbDartOverride.GotFocus
        GenerateSettingsHTML("Dart Override")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbShoulderHeight_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShoulderHeight.GotFocus
        GenerateSettingsHTML("Shoulder Height")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbShoulderLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShoulderLength.GotFocus
        GenerateSettingsHTML("Shoulder Length")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbShoulderPoint_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShoulderPoint.GotFocus
        GenerateSettingsHTML("Shoulder Point")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbChestEase_GotFocus(sender As Object, e As System.EventArgs) Handles cmbChestEase.GotFocus
        GenerateSettingsHTML("Chest Ease")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbWaistEase_GotFocus(sender As Object, e As System.EventArgs) Handles cmbWaistEase.GotFocus
        GenerateSettingsHTML("Waist Ease")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbHipEase_GotFocus(sender As Object, e As System.EventArgs) Handles cmbHipEase.GotFocus
        GenerateSettingsHTML("Hip Ease")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFDartPosition_GotFocus(sender As Object, e As System.EventArgs) Handles cmbFDartPosition.GotFocus
        GenerateSettingsHTML("Dart Position")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFNeckDepth_GotFocus(sender As Object, e As System.EventArgs) Handles cmbFNeckDepth.GotFocus
        GenerateSettingsHTML("Neck Depth")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFUDartLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbFUDartLength.GotFocus
        GenerateSettingsHTML("Dart Length")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The handler name says curve, but it is wired to cmbHipShape and shows the "Hip Shape" topic.
    ''' </summary>
    Private Sub cmbHipCurve_GotFocus(sender As Object, e As System.EventArgs) Handles cmbHipShape.GotFocus
        GenerateSettingsHTML("Hip Shape")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbHipDepth_GotFocus(sender As Object, e As System.EventArgs) Handles cmbHipDepth.GotFocus
        GenerateSettingsHTML("Hip Depth")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbLowWaist_GotFocus(sender As Object, e As System.EventArgs) Handles cmbLowWaist.GotFocus
        ' The low waist combo shows the skirt and pant waist circumference topic.
        GenerateSettingsHTML("Skirt/Pant Waist Circum")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbNeckPoint_GotFocus(sender As Object, e As System.EventArgs) Handles cmbNeckPoint.GotFocus
        GenerateSettingsHTML("Neck Point")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbNeckWidth_GotFocus(sender As Object, e As System.EventArgs) Handles cmbNeckWidth.GotFocus
        GenerateSettingsHTML("Neck Width")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbNeckSplit_GotFocus(sender As Object, e As System.EventArgs) Handles cmbNeckSplit.GotFocus
        GenerateSettingsHTML("Neck Split")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbShldBustPt_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShldBustPt.GotFocus
        GenerateSettingsHTML("Dart Point Vertical")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSideArmPoint_GotFocus(sender As Object, e As System.EventArgs) Handles cmbSideArmPoint.GotFocus
        GenerateSettingsHTML("Side/Arm Point")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSideHipPoint_GotFocus(sender As Object, e As System.EventArgs) Handles cmbSideHipPoint.GotFocus
        GenerateSettingsHTML("Side/Hip Point")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSideWaistPoint_GotFocus(sender As Object, e As System.EventArgs) Handles cmbSideWaistPoint.GotFocus
        GenerateSettingsHTML("Side/Waist Point")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSSDrop_GotFocus(sender As Object, e As System.EventArgs) Handles cmbSsDrop.GotFocus
        GenerateSettingsHTML("Side/Waist Drop")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSsMove_GotFocus(sender As Object, e As System.EventArgs) Handles cmbSsMove.GotFocus
        GenerateSettingsHTML("Sideseam Movement")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Despite the GotFocus name, this runs on Click of the four armhole spin edits, front and
    ''' back, in both directions.
    ''' </summary>
    Private Sub seArmShape_GotFocus(sender As Object, e As System.EventArgs) Handles seFArmUpDown.Click, seFArmLeftRight.Click, seBArmLeftRight.Click, seBArmUpDown.Click
        GenerateSettingsHTML("Armhole Shape")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Likewise driven by Click on the four crotch shape spin edits rather than by focus.
    ''' </summary>
    Private Sub seCrotchShape_GotFocus(sender As Object, e As System.EventArgs) Handles seBPantLeftRight.Click, seFPantLeftRight.Click, seBPantUpDown.Click, seFPantUpDown.Click
        GenerateSettingsHTML("Crotch Shape")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Stores the clicked option's Tag as the upper back dart setting in udtDefault.BackDarts, then
    ''' shows the "Upper Back Dart" topic.
    ''' </summary>
    Private Sub optBDarts(sender As System.Object, e As System.EventArgs)
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        udtDefault.BackDarts = senderTag

        GenerateSettingsHTML("Upper Back Dart")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Three back torso options; the Tag of the clicked one becomes NumBTorsoDarts. The front torso
    ''' handler below shares the same "Torso Darts" topic.
    ''' </summary>
    Private Sub optBTorsoDarts(sender As System.Object, e As System.EventArgs) Handles optBTorsoDarts2.Click, optBTorsoDarts1.Click, optBTorsoDarts0.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        udtDefault.NumBTorsoDarts = senderTag

        GenerateSettingsHTML("Torso Darts")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub optFTorsoDarts(sender As System.Object, e As System.EventArgs) Handles optFTorsoDarts2.Click, optFTorsoDarts1.Click, optFTorsoDarts0.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        udtDefault.NumFTorsoDarts = senderTag

        GenerateSettingsHTML("Torso Darts")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The back waist dart buttons are numbered 1 to 3, while the front handler below also takes a
    ''' 0 button. Either way the Tag is stored as the dart count.
    ''' </summary>
    Private Sub optBWaistDarts(sender As System.Object, e As System.EventArgs) Handles optBWaistDarts3.Click, optBWaistDarts2.Click, optBWaistDarts1.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        udtDefault.NumBWaistDarts = senderTag

        GenerateSettingsHTML("Waist Darts")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub optFWaistDarts(sender As System.Object, e As System.EventArgs) Handles optFWaistDarts0.Click, optFWaistDarts3.Click, optFWaistDarts2.Click, optFWaistDarts1.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        udtDefault.NumFWaistDarts = senderTag

        GenerateSettingsHTML("Waist Darts")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The sheath front dart choice is written to udtShell, not udtDefault, but shows the same
    ''' "Front Darts" topic as optFDarts0_CheckedChanged.
    ''' </summary>
    Private Sub optShellFDarts0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optShellFDarts0.Click, optShellFDarts1.Click
        senderTag = CInt(CType(sender, CheckEdit).Tag)

        udtShell.FDarts = senderTag

        GenerateSettingsHTML("Front Darts")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Sheath and pant length, sleeve, hem and tummy combos below follow the same focus-to-help
    ''' pattern as the fit combos.
    ''' </summary>
    Private Sub cmbLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShellLength.GotFocus
        GenerateSettingsHTML("Sheath Length Settings")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShellSleeveLength.GotFocus
        GenerateSettingsHTML("Sleeve Length")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbSleeveHemCir_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShellSleeveHemCir.GotFocus
        GenerateSettingsHTML("Sleeve Hem Circum")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPantLength_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShellPantLength.GotFocus
        GenerateSettingsHTML("Pant Length Settings")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPantHemCir_GotFocus(sender As Object, e As System.EventArgs) Handles cmbShellPantHemCir.GotFocus
        GenerateSettingsHTML("Pant Hem Circum")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbPantHemMove_GotFocus(sender As Object, e As System.EventArgs) Handles cmbPantHemMove.GotFocus
        GenerateSettingsHTML("Pant Hem Move")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbTummyAdj_GotFocus(sender As Object, e As System.EventArgs) Handles cmbTummyAdj.GotFocus
        GenerateSettingsHTML("Tummy Adjustment")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    ''' <summary>
    ''' Only the second tab reacts: it rebuilds the summary for udtDefault.GarmentType, so it
    ''' follows the garment type combo. Selecting the first tab does nothing.
    ''' </summary>
    Private Sub tabPref_SelectedPageChanged(sender As Object, e As TabPageChangedEventArgs) Handles tabPref.SelectedPageChanged

        If e.Page Is tabPref.TabPages(0) Then
        ElseIf e.Page Is tabPref.TabPages(1) Then
            GarmentDefaultSettingsHTML(udtDefault.GarmentType)
            webDefaults.Navigate(sDefaultsHTML)
        End If
    End Sub

    ''' <summary>
    ''' The center back and center front extension, collar, facing and flare combos below also only
    ''' show their help topics on focus.
    ''' </summary>
    Private Sub cmbCbExtension_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCbExtension.GotFocus
        GenerateSettingsHTML("Center Back Extension")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCfExtension_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCfExtension.GotFocus
        GenerateSettingsHTML("Center Front Extension")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbCollar_GotFocus(sender As Object, e As System.EventArgs) Handles cmbCollar.GotFocus
        GenerateSettingsHTML("Collar Width")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFacings_GotFocus(sender As Object, e As System.EventArgs) Handles cmbFacings.GotFocus
        GenerateSettingsHTML("Facing Width")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

    Private Sub cmbFlare_GotFocus(sender As Object, e As System.EventArgs) Handles cmbFlare.GotFocus
        GenerateSettingsHTML("Flare")
        If File.Exists(sSettingsHTML) Then
            webDefault.Navigate(sSettingsHTML)
        End If
    End Sub

End Class
