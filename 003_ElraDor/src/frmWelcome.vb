''' <summary>
''' Acts as the application's start screen, where each button either opens another screen, launches
''' a companion executable from gsSystemPath, switches the interface style, or exits. Navigation
''' handlers follow one order: record the current gsFormFlag in gsPrevFormLoadedFlag, call
''' UnloadPrevFormLoaded, set gsFormFlag to the target form's name, then call ShowForm with it. The
''' style-related screens also reset the gbOpenStyle, gbSaveStyle and gbPrintStyle globals and call
''' DrawWomen first. Interface-style changes and exit persist state through UpdateSettings.
''' </summary>
Public Class frmWelcome
    ''' <summary>
    ''' True only while the Load handler runs; the Finally block clears it even when loading fails.
    ''' </summary>
    Private bIsloading As Boolean = False
    Private sHelpCenterPath As String = gsSystemPath & "\Help\HelpCenter\"

    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private Sub frmWelcome_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Both global flags take this form's name, so later navigation records it as the
            ' previous form.
            bIsloading = True

            gsFormFlag = Me.Name
            gsHelpFlag = Me.Name

            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            ' The saved default style is copied into udtGlobal as an integer, and the button's
            ' caption and image show the active style.
            If udtDefault.InterfaceStyle = modEnumerators.InterfaceType.Designer Then
                Me.btnInterface.Text = "Designer"
                Me.btnInterface.ImageOptions.Image = My.Resources.btnDesigner
                udtGlobal.InterfaceStyle = CInt(modEnumerators.InterfaceType.Designer)
            Else
                Me.btnInterface.Text = "Classic"
                Me.btnInterface.ImageOptions.Image = My.Resources.btnClassic
                udtGlobal.InterfaceStyle = CInt(modEnumerators.InterfaceType.Classic)
            End If

            ResetStyleName(True)

            gbHideForm = False
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Runs on success or error, so gbLoadStyle is always false once loading ends.
            gbLoadStyle = False
            bIsloading = False
        End Try
    End Sub

    Private Sub frmWelcome_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        CenterMainPanel()
    End Sub

    ''' <summary>
    ''' Centres panelMain on the form. For example, a form 1000 wide and a panel 600 wide give Left
    ''' = (1000 - 600) / 2 = 200. The division is floating-point and is rounded back into an
    ''' Integer, so an odd gap of 401 gives 200. If the panel is larger than the form, the offset
    ''' goes negative and the panel overhangs both edges equally.
    ''' </summary>
    Private Sub CenterMainPanel()
        Dim Left As Integer = 0, Top As Integer = 0

        Left = Me.Width - panelMain.Width
        Top = Me.Height - panelMain.Height

        Left /= 2
        Top /= 2

        panelMain.Location = New Point(Left, Top)
    End Sub

    Private Sub btnStyleCatalog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStyleCatalog.Click
        ' Pending window messages are handled before the wait cursor is shown. The cursor is not
        ' set back inside this handler.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ' The current garment type is kept in giTempGarmentType before the catalog opens.
        giTempGarmentType = giGarmentType
        gsPrevFormLoadedFlag = gsFormFlag

        DrawWomen()
        UnloadPrevFormLoaded()

        ' This is the only navigation handler that sets gbOpenStyle to true. The others that touch
        ' these flags clear all three.
        gbOpenStyle = True
        gbSaveStyle = False
        gbPrintStyle = False

        gsFormFlag = "frmCatalog"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnWildStyles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWildStyles.Click
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        DrawWomen()

        gbOpenStyle = False
        gbSaveStyle = False
        gbPrintStyle = False

        gsFormFlag = "frmWildStyles"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnMeasurements_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasurements.Click
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()

        gsFormFlag = "frmMeasure"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSettings.Click
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()

        gsFormFlag = "frmSettings"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnClients_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClients.Click
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()

        gsFormFlag = "frmClients"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReport.Click
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        ' The report name is emptied so the report screen starts with no report selected.
        gsReportName = ""

        gsFormFlag = "frmReport"
        ShowForm(gsFormFlag)
    End Sub

    Private Sub btnPE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPE.Click
        Try
            ' The flag is cleared and saved before the launch is attempted. If the executable is
            ' missing, nothing starts and no message is shown.
            udtGlobal.OpenPE = False
            UpdateSettings()

            If System.IO.File.Exists(gsSystemPath & "\PatternEditor70.exe") Then
                System.Diagnostics.Process.Start(IO.Path.GetFullPath(gsSystemPath & "\PatternEditor70.exe"))
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are passed to GeneralErrorNoDialog rather than GeneralError.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub btnYC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnYC.Click
        Try
            udtGlobal.OpenYC = False
            UpdateSettings()

            If System.IO.File.Exists(gsSystemPath & "\Yardage70.exe") Then
                System.Diagnostics.Process.Start(IO.Path.GetFullPath(gsSystemPath & "\Yardage70.exe"))
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.Click
        Try
            ' Opens Windows Explorer on the application's system folder.
            System.Diagnostics.Process.Start("explorer.exe", gsSystemPath)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Try
            ' The window state is stored as its integer enum value so it can be saved with the
            ' other settings.
            udtGlobal.WindowState = CInt(Me.WindowState)

            If gbShowHelp = True Then
                frmHelp.Close()
            End If

            ' Settings are saved and temporary files are removed before the process ends.
            UpdateSettings()
            UpdateConfigSettings()
            KillTempFiles()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The Finally block's End statement still ends the application after an error here, so
            ' saving problems never keep the application open.
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            End
        End Try
    End Sub

    Private Sub btnCollections_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCollections.Click
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        gsPrevFormLoadedFlag = gsFormFlag
        UnloadPrevFormLoaded()
        DrawWomen()

        gbOpenStyle = False
        gbSaveStyle = False
        gbPrintStyle = False

        gsFormFlag = "frmCollections"
        ShowForm(gsFormFlag)
    End Sub

    ''' <summary>
    ''' One handler serves all seven garment buttons. Each button's Tag holds its garment type,
    ''' which is converted into giGarmentType before GarmentChanged runs.
    ''' </summary>
    Private Sub mnuGarments_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkirts.Click, btnPants.Click,
        btnJumpsuits.Click, btnDresses.Click, btnBlouses.Click, btnAccessories.Click, btnFitGarments.Click
        ' Assumes every handled sender is a SimpleButton; any other sender type would fail this
        ' conversion.
        Dim objItem As DevExpress.XtraEditors.SimpleButton = sender

        giGarmentType = objItem.Tag

        GarmentChanged()
    End Sub

    Private Sub btnInterface_Click(sender As Object, e As EventArgs) Handles btnInterface.Click
        ' Toggles between the two styles: Designer becomes Classic, and any other value becomes
        ' Designer.
        If udtDefault.InterfaceStyle = modEnumerators.InterfaceType.Designer Then
            udtDefault.InterfaceStyle = modEnumerators.InterfaceType.Classic
        Else
            udtDefault.InterfaceStyle = modEnumerators.InterfaceType.Designer
        End If

        ' Both copies of the style are kept equal, and the result is saved immediately.
        udtGlobal.InterfaceStyle = udtDefault.InterfaceStyle

        If udtGlobal.InterfaceStyle = modEnumerators.InterfaceType.Designer Then
            Me.btnInterface.Text = "Designer"
            Me.btnInterface.ImageOptions.Image = My.Resources.btnDesigner
        Else
            Me.btnInterface.Text = "Classic"
            Me.btnInterface.ImageOptions.Image = My.Resources.btnClassic
        End If

        UpdateSettings()
    End Sub
End Class
