' Loads the program's stored settings into this form's controls and writes some of them back when
' the user saves. On load, the skin is applied, the list controls are filled, and then each option
' button, combo and checkbox is set from the udtGlobal, udtText, udtPrint and udtReminders
' records, with a default supplied where a value is empty or zero. bIsLoading is raised for the
' whole load and cleared in Finally. On save, the selected tab decides what is written.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Partial Public Class frmSettings
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub frmSettings_Load(ByVal sender As System.Object,
                          ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Stays raised until the Finally block, so it is cleared even when a step below
            ' throws.
            bIsLoading = True

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            gsHelpFlag = Me.Name
            ' The combos are filled before their Text is assigned further down.
            LoadSkins()
            LoadLanguageCombo()
            FillFontCombo()
            FillHeightCombo()
            SetRemindersOnLoad()
            tabUpgrade.PageVisible = gbRetailMode
            btnUpdateCollections.Enabled = gbRetailMode

            ' Any iUnits value other than 0 selects optUnits1.
            If udtGlobal.iUnits = 0 Then
                optUnits0.Checked = True
            Else
                optUnits1.Checked = True
            End If

            If udtGlobal.InterfaceStyle = 0 Then
                optInterface0.Checked = True
            Else
                optInterface1.Checked = True
            End If

            ' An empty FontName is replaced with Verdana in both the record and the combo.
            If udtText.FontName <> "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Verdana"
                cboFont.Text = "Verdana"
            End If
            ' The stored height is multiplied by dUnits for display, so 0.2 with dUnits 2.54 shows
            ' about 0.508. A zero height shows a default for the unit type, but stores 0.2 for
            ' either unit.
            If udtText.TextHeight <> 0 Then
                cboHeight.Text = CDbl(udtText.TextHeight * udtGlobal.dUnits).ToString
            Else
                Select Case udtGlobal.iUnits
                    Case 0
                        cboHeight.Text = ".2"
                    Case 1
                        cboHeight.Text = ".5"
                End Select
                udtText.TextHeight = 0.2
            End If

            ' LineWidth values 0 to 2 map to the first to third buttons; any other value leaves
            ' none checked.
            Select Case udtPrint.LineWidth
                Case 0
                    optLineWidth1.Checked = True
                Case 1
                    optLineWidth2.Checked = True
                Case 2
                    optLineWidth3.Checked = True
            End Select

            ' With PrintMarks off, both style buttons are disabled and PrintMarkStyle is not
            ' shown.
            If udtPrint.PrintMarks = False Then
                optMarks0.Enabled = False
                optMarks1.Enabled = False
            Else
                Select Case udtPrint.PrintMarkStyle
                    Case 0
                        optMarks0.Checked = True
                    Case 1
                        optMarks1.Checked = True
                End Select
            End If

            If udtText.FontName <> "" Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Verdana"
                cboFont.Text = "Verdana"
            End If
            If udtText.TextHeight <> 0 Then
                cboHeight.Text = CDbl(udtText.TextHeight * udtGlobal.dUnits).ToString
            Else
                Select Case udtGlobal.iUnits
                    Case 0
                        cboHeight.Text = ".2"
                    Case 1
                        cboHeight.Text = ".5"
                End Select
                udtText.TextHeight = 0.2
            End If

            ' PrintText is forced on before it is shown, so chkPrintText always opens checked.
            udtText.PrintText = True
            chkPrintText.Checked = udtText.PrintText
            chkUngroup.Checked = udtGlobal.UngroupOnOpenFlag
            chkRotate.Checked = udtGlobal.RotateFlag
            chkSquare.Checked = udtGlobal.PrintSquare
            chkAllToBlack.Checked = udtPrint.AllToBlack
            ' chkSuppressPrint shows PrintMarks directly, not its inverse.
            chkSuppressPrint.Checked = udtPrint.PrintMarks
            chkFitDefaults.Checked = udtGlobal.OpenFitDefaultsFlag
            chkOptionalData.Checked = udtGlobal.OptionalDataFlag
            chkTouchMode.Checked = udtGlobal.TouchMode
            chkSaveFiles.Checked = udtReminders.SaveFiles
            chkReviewSummary.Checked = udtReminders.ReviewSummary
            chkSeams.Checked = udtReminders.PrintNoSeams
            chkGuideSheet.Checked = udtReminders.ReviewGuideSheet
            chkSetFitDefaults.Checked = udtReminders.SetFitDefaults
            chkAddNotes.Checked = udtReminders.AddNotes
            chkUpdate.Checked = udtReminders.CheckUpdate
            chkCollections.Checked = udtGlobal.UpdateCollections
            chkPrintMarks.Checked = udtReminders.PrintMarks
            chkPrintPDF.Checked = udtReminders.PrintPDF
            chkMeasurements.Checked = udtReminders.TakeMeas

            ' These three buttons always open disabled; the two PK save buttons follow retail
            ' mode.
            btnDownload.Enabled = False
            btnBackUp.Enabled = False
            btnLock.Enabled = False
            btnSavePK1.Enabled = gbRetailMode
            btnSavePK2.Enabled = gbRetailMode

            ' sProductReturn is reset to "N" on every load.
            sProductReturn = "N"

        Catch ex As Exception
            ' The running method's name comes from reflection and is passed to GeneralError with
            ' the exception.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' The items are added as Double values. Units 0 steps up from 0.1 by 0.05 while at most 1.
    ''' Units 1 gives 0.5, 1, 1.5, 2 and 2.5. Any other units value leaves the list empty.
    ''' </summary>
    Private Sub FillHeightCombo()

        cboHeight.Properties.Items.Clear()

        Dim dHeight As Double

        Select Case udtGlobal.iUnits
            Case 0
                dHeight = 0.1
                Do While dHeight <= 1
                    cboHeight.Properties.Items.Add(dHeight)
                    dHeight += 0.05
                Loop
            Case 1
                dHeight = 0.5
                Do While dHeight <= 2.5
                    cboHeight.Properties.Items.Add(dHeight)
                    dHeight += 0.5
                Loop
        End Select

    End Sub
    Private Sub FillFontCombo()


        cboFont.Properties.Items.Clear()
        ' Lists the name of every font family returned by FontFamily.Families.
        For Each oFamily As FontFamily In FontFamily.Families
            cboFont.Properties.Items.Add(oFamily.Name)
        Next

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object,
              ByVal e As System.EventArgs) Handles btnSave.ItemClick

        ' Tabs are matched by position, so reordering TabPages changes which save branch runs.
        ' Only the first tab writes udtGlobal and calls UpdateSettings; the second and fourth both
        ' call UpdateConfigSettings and differ only in the message. Any other tab saves nothing
        ' and shows no message.
        If tabAll.SelectedTabPage Is tabAll.TabPages(0) Then

            ' dUnits is the factor the load code multiplies TextHeight by: 2.54 for units 1,
            ' otherwise 1. It is derived from the iUnits already stored, not from the option
            ' buttons.
            If udtGlobal.iUnits = 1 Then
                udtGlobal.dUnits = 2.54
            Else
                udtGlobal.dUnits = 1
            End If

            udtGlobal.UngroupOnOpenFlag = chkUngroup.Checked
            udtGlobal.RotateFlag = chkRotate.Checked
            udtGlobal.PrintSquare = chkSquare.Checked
            ' Every save from the first tab sets LaunchInstance to True.
            udtGlobal.LaunchInstance = True

            ' Called only after the udtGlobal fields above are assigned.
            UpdateSettings()

            sMsg = "Settings have been saved."
            iResponse = CustomBox(sMsg, 1)
        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(1) Then

            ' The second and fourth tabs make the same call; only their messages differ.
            UpdateConfigSettings()

            sMsg = "Program alerts have been saved."
            iResponse = CustomBox(sMsg, 1)

        ElseIf tabAll.SelectedTabPage Is tabAll.TabPages(3) Then

            UpdateConfigSettings()

            sMsg = "Reminders have been saved."
            iResponse = CustomBox(sMsg, 1)

        End If

    End Sub

End Class
