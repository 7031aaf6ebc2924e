' Handles the toolbar and menu commands of the style screens and the change of garment type. Both
' procedures read and write shared globals: gsFormFlag names the form being shown, and
' gsPrevFormLoadedFlag keeps the form that was shown before it. GarmentToolbars picks its branch
' from the button name string. Most branches can first stop for a save reminder, then store the
' current form flag, unload or hide the current form, set gsFormFlag to the new form and call
' ShowForm with it. GarmentChanged checks for the same save reminder before it calls
' ChangeGarmentType.
Option Strict Off
Option Explicit On

Imports System.Reflection
Imports FocusedTextBox

Module modMenuItems

    ''' <summary>
    ''' The module-level iResponse and sMsg/sMsg1 are shared by both procedures and overwritten on
    ''' each prompt. They hold only the result and message of the latest dialog and carry nothing
    ''' from one call to the next.
    ''' </summary>
    Dim iResponse As Integer = 0
    Dim sMsg As String = ""
    Dim sMsg1 As String = ""

    Friend Sub GarmentChanged()

        Dim sGarment As String = ""

        ' While gbLoadStyle is True the whole procedure is skipped, so setting the garment type
        ' during a style load never prompts and never calls ChangeGarmentType.
        If gbLoadStyle = True Then GoTo AllDone


        ' The unsaved-style reminder applies only when retail mode, release mode and
        ' udtReminders.SaveFiles are all True and GetStyleScreenFlag reports a style screen. In
        ' every other case control goes straight to the garment change.
        If gbRetailMode = True And gbReleaseMode = True And udtReminders.SaveFiles = True Then
            If GetStyleScreenFlag() = True Then
                sGarment = GetGarmentTypeForSave(giGarmentType)
                udtReminders.Reminder = 1
                ' Reminder is set to 1 before Reminders(2) is called. A return of 2 cancels the
                ' garment change, and the user is told to save from the toolbar instead.
                iResponse = Reminders(2)
                If iResponse = 2 Then
                    sMsg = "Press Save on the top toolbar to save your style."
                    iResponse = CustomBox(sMsg, 1)

                    ' The cursor is reset before the early exit. On the normal path below, the
                    ' wait cursor is set and is not restored in this procedure.
                    frmMain.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
            End If
        End If


        ' The current form flag is copied to the previous-form global before ChangeGarmentType
        ' runs, so the screen that was showing is still known afterwards.
        gsPrevFormLoadedFlag = gsFormFlag

        ' DoEvents lets pending window messages be handled before the wait cursor appears and the
        ' garment change starts.
        System.Windows.Forms.Application.DoEvents()
        frmMain.Cursor = System.Windows.Forms.Cursors.WaitCursor
        ChangeGarmentType()

AllDone:


    End Sub

    ''' <summary>
    ''' sButton must match one of the Case strings exactly. An unknown name matches no branch, so
    ''' nothing happens.
    ''' </summary>
    Friend Sub GarmentToolbars(ByVal sButton As String)

        Select Case sButton

            'Home  Button
            Case "tbHome"
                ' Home uses the same four-part reminder check as GarmentChanged. After that it
                ' unloads the previous form and shows frmWelcome.
                Try
                    'Reminder Settings 
                    If gbRetailMode = True And gbReleaseMode = True And udtReminders.SaveFiles = True Then
                        If GetStyleScreenFlag() = True Then
                            udtReminders.Reminder = 1
                            iResponse = Reminders(2)
                            If iResponse = 2 Then
                                sMsg = "Press Save on the top toolbar to save your style."
                                iResponse = CustomBox(sMsg, 1)

                                frmMain.Cursor = System.Windows.Forms.Cursors.Default
                                Exit Sub
                            End If
                        End If
                    End If
                    gsPrevFormLoadedFlag = gsFormFlag
                    UnloadPrevFormLoaded()
                    gsFormFlag = "frmWelcome"
                    ShowForm(gsFormFlag)
                Catch ex As Exception
                    ' MethodBase gives the name of this procedure, GarmentToolbars, so
                    ' GeneralError is told where the exception was caught.
                    Dim methodName As String = MethodBase.GetCurrentMethod().Name
                    GeneralError(methodName, ex)
                End Try


            ' Charts does the same as Home but ends on frmMeasure. Its prompt text differs only in
            ' wording.
            Case "tbCharts"
                If gbRetailMode = True And gbReleaseMode = True And udtReminders.SaveFiles = True Then
                    If GetStyleScreenFlag() = True Then
                        udtReminders.Reminder = 1
                        iResponse = Reminders(2)
                        If iResponse = 2 Then
                            sMsg = "Press the Save button on the top toolbar to save your style."
                            iResponse = CustomBox(sMsg, 1)


                            frmMain.Cursor = System.Windows.Forms.Cursors.Default
                            Exit Sub
                        End If
                    End If
                End If
                gsPrevFormLoadedFlag = gsFormFlag
                UnloadPrevFormLoaded()
                gsFormFlag = "frmMeasure"
                ShowForm(gsFormFlag)

            Case "tbDefaults"
                ' Unlike Home and Charts, this check depends only on udtReminders.SaveFiles, not
                ' on retail or release mode.
                If udtReminders.SaveFiles = True Then
                    udtReminders.Reminder = 1
                    iResponse = Reminders(2)
                    'Hide Defaults
                    If iResponse = 2 Then Exit Sub
                End If

                'Check for Reminders
                If udtReminders.RemShow1 = 1 And udtReminders.RemOn1 Then
                    ' The reminders are numbered 12 to 16 and map to the flag pairs
                    ' RemShow1/RemOn1 through RemShow5/RemOn5. On this branch a reminder is shown
                    ' only when its RemShow value is 1. The Save and Print branches test for 0
                    ' instead. For example, RemShow3 = 1 with RemOn3 True gives Reminder 14 here
                    ' but never on Save.
                    udtReminders.Reminder = 12
                    iResponse = Reminders(1)

                End If
                If udtReminders.RemShow2 = 1 And udtReminders.RemOn2 Then
                    udtReminders.Reminder = 13
                    iResponse = Reminders(1)
                End If
                If udtReminders.RemShow3 = 1 And udtReminders.RemOn3 Then
                    udtReminders.Reminder = 14
                    iResponse = Reminders(1)

                End If
                If udtReminders.RemShow4 = 1 And udtReminders.RemOn4 Then
                    udtReminders.Reminder = 15
                    iResponse = Reminders(1)

                End If
                If udtReminders.RemShow5 = 1 And udtReminders.RemOn5 Then
                    udtReminders.Reminder = 16
                    iResponse = Reminders(1)

                End If

                ' All five reminder checks run in order before the defaults screen opens. The
                ' return value of each is ignored, so none of them can cancel the navigation.
                System.Windows.Forms.Application.DoEvents()
                gsPrevFormLoadedFlag = gsFormFlag
                UnloadPrevFormLoaded()
                gsFormFlag = "frmDefaults"
                ShowForm(gsFormFlag)

            Case "tbSave"
                Dim sPath As String = ""
                Dim iPos As Long = 0
                Dim iPosEnd As Long = 0
                ' Saving is blocked outright when gbRetailMode is False. This test runs before the
                ' Try block and before any form is hidden.
                If gbRetailMode = False Then
                    sMsg = "This program is running in evaluation mode.  Saving patterns has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    frmMain.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If
                Try
                    ' Accessories go to the save screen without the sleeve check or the
                    ' fit-defaults reminder. All other garment types must pass CheckForSleeve
                    ' first.
                    If giGarmentType = gtAccessories Then
                        HideForm()
                        'Check for Reminders
                        If udtReminders.RemShow1 = 0 And udtReminders.RemOn1 Then
                            udtReminders.Reminder = 12
                            iResponse = Reminders(1)

                        End If
                        If udtReminders.RemShow2 = 0 And udtReminders.RemOn2 Then
                            udtReminders.Reminder = 13
                            iResponse = Reminders(1)
                        End If
                        If udtReminders.RemShow3 = 0 And udtReminders.RemOn3 Then
                            udtReminders.Reminder = 14
                            iResponse = Reminders(1)
                        End If
                        If udtReminders.RemShow4 = 0 And udtReminders.RemOn4 Then
                            udtReminders.Reminder = 15
                            iResponse = Reminders(1)
                        End If
                        If udtReminders.RemShow5 = 0 And udtReminders.RemOn5 Then
                            udtReminders.Reminder = 16
                            iResponse = Reminders(1)
                        End If
                        gsPrevFormLoadedFlag = gsFormFlag
                        gbSaveStyle = True
                        gbOpenStyle = False
                        gbPrintStyle = False
                        gsFormFlag = "frmSave"
                        ShowForm(gsFormFlag)

                    Else

                        If CheckForSleeve() = True Then
                            HideForm()
                            'Check for reminders
                            If (CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True) Then
                                ' Reminder 5 is shown only when CheckforFitDefaultsRecord returns
                                ' False and SetFitDefaults is on.
                                udtReminders.Reminder = 5
                                iResponse = Reminders(1)
                            End If
                            'Check for Reminders
                            If udtReminders.RemShow1 = 0 And udtReminders.RemOn1 Then
                                udtReminders.Reminder = 12
                                iResponse = Reminders(1)

                            End If
                            If udtReminders.RemShow2 = 0 And udtReminders.RemOn2 Then
                                udtReminders.Reminder = 13
                                iResponse = Reminders(1)
                            End If
                            If udtReminders.RemShow3 = 0 And udtReminders.RemOn3 Then
                                udtReminders.Reminder = 14
                                iResponse = Reminders(1)
                            End If
                            If udtReminders.RemShow4 = 0 And udtReminders.RemOn4 Then
                                udtReminders.Reminder = 15
                                iResponse = Reminders(1)
                            End If
                            If udtReminders.RemShow5 = 0 And udtReminders.RemOn5 Then
                                udtReminders.Reminder = 16
                                iResponse = Reminders(1)
                            End If
                            ' gbSaveStyle is set True and gbOpenStyle and gbPrintStyle are set
                            ' False before frmSave is shown. This tells the shared screen that it
                            ' was opened for saving.
                            gsPrevFormLoadedFlag = gsFormFlag
                            gbSaveStyle = True
                            gbOpenStyle = False
                            gbPrintStyle = False
                            gsFormFlag = "frmSave"
                            ShowForm(gsFormFlag)

                        Else
                            ' When no sleeve is chosen, the form has already stayed visible,
                            ' because HideForm runs only inside the success branch. Only a message
                            ' is shown.
                            sMsg1 = "The style of sleeve determines the size and shape of the armhole. You must choose a sleeve for this style prior to saving the style."
                            iResponse = CustomBox(sMsg1, 1)
                        End If

                    End If

                Catch ex As Exception
                    Dim methodName As String = MethodBase.GetCurrentMethod().Name
                    GeneralError(methodName, ex)
                End Try

            Case "tbPrint"
                Dim iWidth As Long = 0
                Dim iHeight As Long = 0
                Dim sFilePath As String = ""
                Try
                    System.Windows.Forms.Application.DoEvents()
                    'Garment type 9 is the dress mannequin

                    If giGarmentType <> gtAccessories Then
                        ' For garments other than accessories, a missing sleeve stops printing
                        ' before any image is written.
                        If CheckForSleeve() = False Then
                            sMsg1 = "The style of sleeve determines the size and shape of the armhole. You must choose a sleeve for this style prior to printing the style."
                            iResponse = CustomBox(sMsg1, 1)
                            Exit Sub
                        End If
                    End If

                    ' The front drawing from CAD2 is written to Temp_Front.png in the temp image
                    ' folder, but only when FileInUse reports that the file is free. If it is
                    ' busy, the file already there is left as it is. iWidth and iHeight start at
                    ' zero and are passed to SaveBitmap unchanged.
                    sFilePath = udtImagePath.Temp & "Temp_Front.png"
                    If FileInUse(sFilePath) = False Then CAD2.SaveBitmap(sFilePath, iWidth, iHeight)
                    If giGarmentType <> gtAccessories Then
                        ' A back image from CAD3 is written only for non-accessory garments.
                        ' Accessories produce a front image alone.
                        sFilePath = udtImagePath.Temp & "Temp_Back.png"
                        If FileInUse(sFilePath) = False Then CAD3.SaveBitmap(sFilePath, iWidth, iHeight)
                    End If

                    If giGarmentType <> gtAccessories Then
                        If CheckforFitDefaultsRecord() = False And udtReminders.SetFitDefaults = True Then
                            udtReminders.Reminder = 5
                            iResponse = Reminders(1)
                        End If
                    End If

                    'Check for Reminders
                    If udtReminders.RemShow1 = 0 And udtReminders.RemOn1 Then
                        udtReminders.Reminder = 12
                        iResponse = Reminders(1)

                    End If
                    If udtReminders.RemShow2 = 0 And udtReminders.RemOn2 Then
                        udtReminders.Reminder = 13
                        iResponse = Reminders(1)
                    End If
                    If udtReminders.RemShow3 = 0 And udtReminders.RemOn3 Then
                        udtReminders.Reminder = 14
                        iResponse = Reminders(1)
                    End If
                    If udtReminders.RemShow4 = 0 And udtReminders.RemOn4 Then
                        udtReminders.Reminder = 15
                        iResponse = Reminders(1)
                    End If
                    If udtReminders.RemShow5 = 0 And udtReminders.RemOn5 Then
                        udtReminders.Reminder = 16
                        iResponse = Reminders(1)
                    End If
                    'HideForm
                    HideForm()
                    gsPrevFormLoadedFlag = gsFormFlag
                    ' The mode flags are set the reverse way from Save: print is True, while save
                    ' and open are False. They are set before frmStyleName is shown.
                    gbPrintStyle = True
                    gbSaveStyle = False
                    gbOpenStyle = False

                    gsFormFlag = "frmStyleName"
                    ShowForm(gsFormFlag)


                Catch ex As Exception
                    Dim methodName As String = MethodBase.GetCurrentMethod().Name
                    GeneralError(methodName, ex)
                End Try

            Case "tbGuideSheet"
                Dim iWidth As Long = 0
                Dim iHeight As Long = 0
                Dim sFilePath As String = ""
                Dim sPath As String = ""

                ' The temporary front and back images are refreshed only in retail mode. The guide
                ' sheet form is still shown in evaluation mode, using whatever images are already
                ' in the temp folder.
                If gbRetailMode = True Then
                    System.Windows.Forms.Application.DoEvents()

                    sPath = udtImagePath.Temp
                    Dim sGuideSheetPath As String = ""
                    sGuideSheetPath = sPath & "Temp_Front.png"
                    If FileInUse(sGuideSheetPath) = False Then CAD2.SaveBitmap(sGuideSheetPath, iWidth, iHeight)

                    If giGarmentType <> gtAccessories Then

                        sGuideSheetPath = sPath & "Temp_Back.png"
                        If FileInUse(sGuideSheetPath) = False Then CAD3.SaveBitmap(sGuideSheetPath, iWidth, iHeight)

                    End If
                End If

                gsPrevFormLoadedFlag = gsFormFlag
                HideForm()

                gsFormFlag = "frmGuideSheet"
                ShowForm(gsFormFlag)

            Case "tbSloper"
                ' The overlay flag is toggled first, and the button then shows the opposite
                ' action. When the overlay is hidden, the caption reads Show Overlay with the
                ' ShowSloper image.
                udtGlobal.ShowSloper = Not (udtGlobal.ShowSloper)
                If Not (udtGlobal.ShowSloper) Then
                    tbSloper.Caption = "Show Overlay"
                    tbSloper.Glyph = My.Resources.ShowSloper
                ElseIf udtGlobal.ShowSloper = True Then
                    tbSloper.Caption = "Hide Overlay"
                    tbSloper.Glyph = My.Resources.HideSloper

                End If

                ' In full screen, or when the print form is current, the pattern files are rebuilt
                ' and the style is reopened. Other screens only refresh their style options with
                ' an empty argument.
                If gbFullScreenFlag = True Then
                    CreatePatternFiles()
                    OpenStyle()
                Else
                    Select Case gsFormFlag
                        Case "frmPrint"
                            CreatePatternFiles()
                            OpenStyle()
                        Case Else
                            SetStyleOptions("")
                    End Select
                End If

            Case "tbZoomAll"
                ' Zoom-all is applied to the active drawing and to both the front and back drawing
                ' controls.
                gActiveCAD.ZoomAllTool()
                gsDrawFrontCAD.ZoomAllTool()
                gsDrawBackCAD.ZoomAllTool()

            Case "tbZoomWin"
                gActiveCAD.ZoomWindowTool()
                ' The window zoom is always started on the active drawing. It is also started on
                ' the front and back drawings only when gbReleaseMode is False.
                If gbReleaseMode = False Then
                    gsDrawFrontCAD.ZoomWindowTool()
                    gsDrawBackCAD.ZoomWindowTool()
                End If

            Case "tbFullScreen"
                ' The active drawing is saved to Temp.las under the Contents folder of the system
                ' path before the form is hidden and full screen is shown. The returned bOK value
                ' is not checked.
                Dim sFilePath As String = gsSystemPath & "\Contents\" & "Temp.las"
                Dim bOK As Boolean = False

                HideForm()
                bOK = gActiveCAD.SaveLAS(sFilePath)
                gsPrevFormLoadedFlag = gsFormFlag
                gsFormFlag = "frmFullScreen"
                ShowForm(gsFormFlag)
                ' gbFullScreenFlag and gActiveCAD are updated after ShowForm. From then on, zoom
                ' commands act on frmFullScreen.CADAll, and the Sloper branch takes its
                ' full-screen path.
                gbFullScreenFlag = True
                gActiveCAD = frmFullScreen.CADAll


            Case "tbDecimal"
                ' Decimal and Ease open as modal dialogs and do not change gsFormFlag.
                frmDecimal.ShowDialog()

            Case "tbEase"
                frmEase.ShowDialog()

            Case "tbHelp"
                ' Help opens without blocking. BringToFront raises it if it is already open behind
                ' other windows.
                frmHelp.Show()
                frmHelp.BringToFront()

        End Select

    End Sub

End Module
