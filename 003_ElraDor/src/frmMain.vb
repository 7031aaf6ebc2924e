Imports DevExpress.XtraBars

Public Class frmMain
    Dim bIsLoading As Boolean = True
    Dim bEditValueChanged As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = DialogResult.None
    Dim sFileName As String = ""
    Dim bReturnVal As Boolean = False
    Dim sMsg1 As String = ""
    Dim sText As String = ""
 
    ''' <summary>
    ''' Settings are saved and temp files removed here. Any error is logged without a dialog so the
    ''' program still closes. An exception in an earlier step skips the steps after it, so temp
    ''' files can be left behind.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'save main form info first since we are shutting down the entire program.
            udtGlobal.WindowState = CInt(Me.WindowState)
            If gbShowHelp Then
                frmHelp.Close()
            End If

            'update the settings file and the config file to make sure the current settings get stored.
            UpdateSettings()
            UpdateConfigSettings()

            ' Temp files are removed only after both settings files are written.
            KillTempFiles()
        Catch ex As Exception
            'allow the program to end if there is an error of any kind, dont want to trap the user.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' The window state, size and position come from the stored settings, and the skin is applied
    ''' to the form and to the bar controller.
    ''' </summary>
    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'set the loading flag
            bIsLoading = True

            'set the look and feel to the last skin used.
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            'reposition and resize the main form
            Me.WindowState = udtGlobal.WindowState
            Me.Text = udtGlobal.ProgramTitle

            ' Size and location are restored only for the normal window state (0). Maximized and
            ' minimized windows keep the system layout.
            If udtGlobal.WindowState = 0 Then
                Me.Size = udtGlobal.formMainSize
                Me.Location = udtGlobal.formMainPt

                'if the window has been moved there is a need to bound it too. The user
                'cannot adjust this without maximizing the window even though you can 
                'change the size down to something small.
                If udtDisplay.Width < 1200 Then
                    ' On a small display the window is shrunk to leave a 100 pixel margin. For
                    ' example, a 1024 wide display gives a width of 924. Location is not adjusted.
                    Me.Width = udtDisplay.Width - 100
                End If
                If udtDisplay.Height < 825 Then
                    Me.Height = udtDisplay.Height - 100
                End If
            End If

            'hide the option to allow the user to reset the defaults
            sbDefaults.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' The loading flag is cleared in Finally so it never stays set after a failed load.
            bIsLoading = False
        End Try
    End Sub
    Private Sub mdiMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'check for hiding all other child forms
        If Me.WindowState = FormWindowState.Minimized Then
            'close the help form so it does not stay open when the user minimizes the screen.
            If gbShowHelp Then
                ' Minimizing closes help and disposes the modeless touch form rather than leaving
                ' them visible over the desktop.
                frmHelp.Close()
            End If
            'release this modeless form
            If frmTouchMode.Visible Then
                frmTouchMode.Dispose()
            End If
        End If
    End Sub
    ''' <summary>
    ''' This item is hidden at load and only shown once the admin tools are unlocked.
    ''' </summary>
    Private Sub sbDefaults_ItemClick(sender As Object, e As EventArgs) Handles sbDefaults.ItemClick
        ResetDefaults()
    End Sub
    Private Sub sbAdmin_ItemClick(ByVal sender As System.Object, e As ItemClickEventArgs) Handles sbAdmin.ItemClick
        Dim b As Boolean = False
        Dim sPath As String = ""
        Dim sTextFile As String = ""
        Dim iPwd As Integer = 0
        Dim iValid As Integer = 0

        Try
            ' The access code is asked for only while gbReleaseMode is True. Clearing it below
            ' means later clicks skip the prompt while it stays False.
            If gbReleaseMode Then
                'get the password to enable admin boxes - might have capability to save templates 
                iPwd = CInt(InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle))

                'check for the correct access code - need to template settings
                If iPwd <> 1961 Then
                    Exit Sub
                End If
            End If

            'flag code that the user can save templates if needed.
            gbReleaseMode = False

            'set the save clicked flag if the user choose to save instead of apply.
            gbSaveClickedFlag = True

            'these items only show when the under the release mode is false.
            btnSeams.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            sbDefaults.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            sbTech.Visibility = BarItemVisibility.Always

            'Call the setlicensedcollections - this will allow the admin tab calcedits to show - release mode is false.
            sTextFile = GetGarmentType(giGarmentType)
            ' This must run after gbReleaseMode is cleared so the admin calcedits are included.
            SetLicensedCollections()

            'save the displayed garment currently shown - just ignore the modeless edit form
            'since we can not process the garment in them.
            If frmMeasure.Visible Then
                'if the measure screen is visible, enable the edit buttons.
                With frmMeasure
                    .btnInCM.Visible = True
                    .btnCmIn.Visible = True
                    .btnUnits.Visible = True
                    .btnDB.Visible = True
                    .btnSave1.Visible = True
                    .btnSave2.Visible = True
                    .btnSave3.Visible = True
                End With
            Else
                If Not gActiveCAD Is Nothing Then
                    ' Preview mode is turned off before the pattern is saved as a template.
                    gActiveCAD.SetPreviewMode(False)
                    Select Case giGarmentType
                        Case ItemType.Dress, ItemType.Jacket
                            Select Case giComponentFlag
                                Case APMSection.Pattern.Pocket
                                    ' Template names are built from the style text. For example,
                                    ' system path C:\PM, LStyle A and garment text Dress give
                                    ' C:\PM\Contents\A_Dress.las.
                                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.LPocket & "_" & "Pocket" & ".las"
                                Case Else
                                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.LStyle & "_" & sTextFile & ".las"
                            End Select
                        Case Else
                            Select Case giComponentFlag
                                Case APMSection.Pattern.Collar
                                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.LStyle & "_" & sTextFile & ".las"
                                Case APMSection.Pattern.Sleeve
                                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.SleeveStyle & ".las"
                                Case APMSection.Pattern.Yoke
                                    ' A collar style of 0 means the yoke file is named from the
                                    ' front neckline instead of the collar.
                                    If udtStyle.CollarStyle = 0 Then
                                        sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.FNeckline & "_" & udtStyleText.UClosure & ".las"
                                    Else
                                        sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.CollarStyle & "_" & udtStyleText.UClosure & ".las"
                                    End If
                                Case Else
                                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.UStyle & "_" & udtStyleText.FNeckline & "_" & udtStyleText.BNeckline & "_" & udtStyleText.UClosure & ".las"
                            End Select
                    End Select
                    b = gActiveCAD.SaveLAS(sPath)
                End If
            End If

            iValid = iValid + 1
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnSeams_ItemClick(ByVal sender As System.Object, e As ItemClickEventArgs) Handles btnSeams.ItemClick
        ' Any positive allowance switches off to 0, and zero or negative switches on to 0.5.
        If udtSetting.SeamAll > 0 Then
            udtSetting.SeamAll = 0.0
        Else
            udtSetting.SeamAll = 0.5
        End If
    End Sub
    Private Sub sbTech_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles sbTech.ItemClick
        'code to save a file in a form that a tech can recognize in a CAD file it is currrently front up like pattim presently.
        Dim b As Boolean = False
        Dim sPath As String = ""
        Dim sTextFile As String = ""

        'check the current component
        Select Case giComponentFlag
            Case APMSection.Pattern.Body, APMSection.Pattern.Sleeve, APMSection.Pattern.Collar, APMSection.Pattern.Yoke
            Case Else
                Exit Sub
        End Select

        sTextFile = GetGarmentType(giGarmentType)

        If Not CAD2 Is Nothing Then
            CAD2.SetPreviewMode(False)
            Select Case giGarmentType
                Case ItemType.Dress, ItemType.Jacket
                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.LStyle & "_" & "Front" & "_" & sTextFile & ".las"
                Case Else
                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.UStyle & "_" & "Front" & "_" & udtStyleText.FDarts & sTextFile & ".las"
            End Select
            b = CAD2.SaveLAS(sPath)
        End If
        If Not CAD3 Is Nothing Then
            CAD3.SetPreviewMode(False)
            Select Case giGarmentType
                Case ItemType.Dress, ItemType.Jacket
                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.LStyle & "_" & "Back" & "_" & sTextFile & ".las"
                Case Else
                    sPath = gsSystemPath & "\" & "Contents" & "\" & udtStyleText.UStyle & "_" & "Back" & "_" & udtStyleText.BDarts & sTextFile & ".las"
            End Select
            b = CAD3.SaveLAS(sPath)
        End If
    End Sub
End Class
