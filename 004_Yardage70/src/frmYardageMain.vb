' Main window of the yardage calculator. On load it restores the skin and window size from saved
' settings, then opens either a bundled sample drawing (evaluation mode) or the last requested
' style or layout. After that it routes toolbar clicks and CAD control events into shared command
' globals. Most buttons store a numeric tool id in glCurrUserTool and call TrackUndo, while zoom
' buttons store glCurrZoomTool and call ProcessZoomCommands instead. The CAD control's select,
' space-bar, escape and mouse events read and reset those same globals, and bIsLoading keeps
' resize handling off until Load has finished.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports System.IO
Public Class frmYardageMain
    ''' <summary>
    ''' Starts True so that Resize events raised while Load sets size and window state are ignored;
    ''' Load's Finally clears it whether or not loading failed.
    ''' </summary>
    Dim bIsLoading As Boolean = True
    Dim sFileName As String = ""
    Dim bReturnVal As Boolean = Nothing
    Dim sMsg As String = ""
    Dim iResponse As Integer = Nothing
    Dim CmdLine As String = ""
    Dim TotalDist As Double = Nothing
    ''' <summary>
    ''' Reused as the rotation origin in CheckForLayout, which sets it to (0, 0) before each use.
    ''' </summary>
    Dim MinZoom As Point2d = Nothing
    Dim MaxZoom As Point2d = Nothing
    Dim dpP0 As Point2d = Nothing

    Private Sub frmYardageMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' A second pass through this handler skips saving and cleanup, but the Finally block
            ' still runs, so End executes either way.
            If gbProgramClosing = True Then Exit Sub
            Settings.UpdateSettings()
            KillTempFiles()
            ExitYardageCalculator()
            gbProgramClosing = True
        Catch ex As Exception
            ' Errors here are only logged without a dialog, because the Finally block ends the
            ' process straight afterward.
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            End
        End Try
    End Sub
    Private Sub frmYardageMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim retval As Integer = 0
        Dim i As Integer = 0
        License.StartProgram()
        ' Set again here as well as in the field initializer, so Resize stays suppressed for the
        ' whole load even if the flag was cleared before.
        bIsLoading = True
        Try
            'Set all settings in frmYardageMain (This form)
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            Me.BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Applying the window state before the size matters: the saved size and location below
            ' are only applied when the state is Normal.
            Me.WindowState = udtGlobal.WindowState

            'PROGRAM STARTING SIZE AND POSITION
            If udtGlobal.WindowState = FormWindowState.Normal Then
                Me.Size = udtGlobal.formMainSize
                Me.Location = udtGlobal.formMainPt

                ' Small screens clamp the saved size to the display less 100 pixels; for example,
                ' a 1024-wide display gives a form 924 wide, and a 768-high display gives a form
                ' 668 high.
                If udtDisplay.Width < 1200 Then
                    Me.Width = udtDisplay.Width - 100
                End If

                If udtDisplay.Height < 825 Then
                    Me.Height = udtDisplay.Height - 100
                End If
            End If

            'Assign active cad
            gActiveCAD = CAD1

            'Set form title
            Me.Text = udtGlobal.ProgramTitle

            ' RETAIL AND RELEASE MODE
            Select Case gbRetailMode
                ' In evaluation mode the bundled sample drawing is always loaded and fitted,
                ' whatever style was requested.
                Case False
                    sFileName = gsSystemPath & "\Examples\YCDemo_Blouse.las"
                    bReturnVal = CAD1.LoadLAS(sFileName)
                    CAD1.ZoomAllTool()
                Case True
                    ' OpenYC asks for a specific style or layout to be opened at startup;
                    ' otherwise the work area starts as an unnamed drawing.
                    If udtGlobal.OpenYC = True Then
                        OpenStyle()
                    Else
                        gsDrawingName = "Drawing 1"
                    End If
            End Select

            'SHOW / HIDE STRIPES AND PLAIDS
            Select Case gbShowStripePlaid
                Case False
                    btnShowStripes.Glyph = My.Resources.HideLayers
                Case True
                    btnShowStripes.Glyph = My.Resources.ShowLayers
            End Select

            'DISPLAY UNITS
            Select Case udtGlobal.iUnits
                Case 0
                    btnUnits.Caption = "Units: IN"
                Case 1
                    btnUnits.Caption = "Units: CM"
            End Select

            'PRINT MARKS
            Select Case udtPrint.PrintMarks
                Case False
                    btnPrintMarks.Caption = "Print Registration Marks - OFF"
                Case True
                    btnPrintMarks.Caption = "Print Registration Marks - ON"
                    ' A stored mark style of -1 is replaced with 0 whenever marks are on, so
                    ' printing never runs with that value; PrintMarksMenu_Click does the same.
                    If udtPrint.PrintMarkStyle = -1 Then udtPrint.PrintMarkStyle = 0
            End Select

            'CAD SETTINGS
            gActiveCAD.ShowScrollBars(True)
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)
            ' Passing -1 as the first argument sets the default layer, colour, width and line type
            ' from Obj for new entities.
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            gActiveCAD.SetLineWidth(-1, Obj.Width)
            gActiveCAD.SetLineType(-1, Obj.Style)
            gActiveCAD.SetAutoFocus(False)
            ' Intercepting commands makes the control raise NewCommand for toolbar commands, which
            ' CAD1_NewCommand then routes to the zoom or user-tool path.
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.DelayZoomAllTool(100)

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub
    ''' <summary>
    ''' Builds the path of the requested style (.las from the last save folder) or layout (.lyt from
    ''' the system Layouts folder), loads it if it exists, clears the open-at-start flags and then
    ''' hands off to CheckForLayout.
    ''' </summary>
    Private Sub OpenStyle()
        Dim currPath As String = ""
        Dim ext As String = ""

        Try

            ' The folder and file name are joined directly, so a trailing backslash is added
            ' first; for example, "C:\Styles" plus "Blouse" plus ".las" becomes
            ' "C:\Styles\Blouse.las".
            If Not udtGlobal.LastSavePath.ToLower.EndsWith("\") Then
                udtGlobal.LastSavePath &= "\"
            End If

            If udtGlobal.IsLayout = True Then
                ext = ".lyt"
                currPath = gsSystemPath & "\Layouts\"
            Else
                ext = ".las"
                currPath = udtGlobal.LastSavePath
            End If

            sFileName = currPath & udtGlobal.OpenStyleName & ext
            ' The status bar shows only the file name, but gsDrawingName is overwritten with the
            ' full path once loading is tried.
            gsDrawingName = udtGlobal.OpenStyleName & ext
            udtStyle.StyleName = udtGlobal.OpenStyleName
            sbDrawingName.Caption = "Drawing Name: " & gsDrawingName

            ' A missing file is not treated as an error: the names are still updated and the
            ' current drawing stays as it was.
            If System.IO.File.Exists(sFileName) Then bReturnVal = gActiveCAD.LoadLAS(sFileName)
            gsDrawingName = sFileName

            If gActiveCAD.IsDrawingEmpty() = False Then bReturnVal = CAD1.DeSelectAll()

            ' Both flags are cleared so a later startup or open does not repeat this request;
            ' Settings.UpdateSettings runs after this and so sees them cleared.
            udtGlobal.OpenYC = False
            udtGlobal.IsLayout = False

            ' If TempLayout has been opened, delete it now since it is loaded to work area
            If udtGlobal.OpenStyleName = "TempLayout" Then Kill(sFileName)

            Settings.UpdateSettings()

            CheckForLayout()

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Decides what to do with a freshly opened drawing. If the layout layer has content, the user
    ''' either discards the layout parts to edit the pieces or keeps the layout locked. If there is
    ''' no layout and RotateOnOpenFlag is set, every object is turned 90 degrees about the origin.
    ''' </summary>
    Private Sub CheckForLayout()
        Try

            If gActiveCAD.GetLayerHasData(lyLayout) Then
                gbLayoutSet = True

                sMsg = "You have a selected a saved layout. To edit a saved layout, the fabric rectangle and layout text will be deleted.  Do you wish to edit the saved layout?"
                ' CustomBox with style 2 asks a question; a response of 2 means the user chose to
                ' edit, which strips the fabric rectangle, stripes and text and marks the drawing
                ' as unnamed and without a layout.
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then
                    EraseWalls()
                    EraseStripePlaid()
                    EraseText()
                    gsDrawingName = "Drawing 1"
                    sbDrawingName.Caption = "Drawing Name: Drawing 1"
                    gsBackUpName = "Drawing 1"
                    gbLayoutSet = False
                Else
                    ' Keeping the layout locks its layer, so the saved layout cannot be moved
                    ' while the drawing is viewed; gbLayoutSet stays True, which enables
                    ' Calculate.
                    gActiveCAD.SetLayerLock(lyLayout, True)
                End If
            Else
                If udtGlobal.RotateOnOpenFlag = True Then
                    ' Rotation works only on the selection, so everything is selected first and
                    ' deselected afterward.
                    bReturnVal = gActiveCAD.SelectAll()
                    dpP0.X = 0
                    dpP0.Y = 0
                    RotateSelectedBP(dpP0, DEG2RAD(90))
                    bReturnVal = gActiveCAD.DeSelectAll()
                End If
            End If
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    Private Sub frmYardageMain_Resize(sender As Object, e As System.EventArgs) Handles MyBase.Resize
        ' Skipped during Load, whose own size changes would otherwise trigger redraws and dialog
        ' disposal before the CAD control is set up.
        If bIsLoading Then Exit Sub
        Select Case Me.WindowState
            Case FormWindowState.Minimized

                ' Minimizing disposes these two forms if they exist and returns without redrawing
                ' the hidden CAD view.
                If frmOpen.Created Then frmOpen.Dispose()
                If frmSetup.Created Then frmSetup.Dispose()

                Exit Sub
        End Select

        gActiveCAD.RedrawTool()
    End Sub

    Private Sub Units_Click(sender As System.Object, e As System.EventArgs) Handles btnUnits.ItemClick
        Dim wstr As String = Nothing
        Dim lstr As String = Nothing
        Dim Width As Double = Nothing
        Try
            ' Toggles between inches and centimetres; any value other than 0 is switched to
            ' inches. dUnits is the factor applied to the stored inch values, and RoundUnits holds
            ' the rounding setting for each unit.
            If udtGlobal.iUnits = 0 Then
                udtGlobal.iUnits = 1
                udtGlobal.dUnits = 2.54
                udtGlobal.RoundUnits = 1
                udtGlobal.sUnits = "cm"
                udtGlobal.sYdUnits = "m"
                btnUnits.Caption = "Units: CM"
            Else
                udtGlobal.iUnits = 0
                udtGlobal.dUnits = 1
                udtGlobal.RoundUnits = 3
                udtGlobal.sUnits = "in"
                udtGlobal.sYdUnits = "yds"
                btnUnits.Caption = "Units: IN"
            End If

            ' DISPLAY LENGTH TO THE USER
            wstr = ""
            ' The length label shows the length in the small unit and in yards or metres. For
            ' example, with FLength 72, inches mode shows "72 in / 2 yds" (72 / 36), and
            ' centimetres mode shows "182.88 cm / 1.83 m" (72 × 2.54 × 0.01).
            lstr = CStr(System.Math.Round(udtLayout.FLength * udtGlobal.dUnits, 2)) & " " & udtGlobal.sUnits
            Select Case udtGlobal.iUnits
                Case 0
                    wstr = CStr(System.Math.Round(udtLayout.FLength / 36, 2)) & " " & udtGlobal.sYdUnits
                Case 1
                    wstr = CStr(System.Math.Round((udtLayout.FLength * udtGlobal.dUnits * 0.01), 2)) & " " & udtGlobal.sYdUnits
            End Select

            ' DISPLAY WIDTH TO THE USER
            Width = System.Math.Round(udtLayout.FWidth * udtGlobal.dUnits, 2)
            udtLayout.DisplayWidth = Width
            If udtLayout.SpreadType = 1 Then ' DRESS SELECTED
                Width *= 2
            End If

            wstr = lstr & " / " & wstr
            lblCurrLengthIns.Caption = "Current Length: " & wstr
            lstr = CStr(Width) & " " & udtGlobal.sUnits

            lblCurrWidth.Caption = "Current Width: " & lstr
        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    Private Sub NewMenu_Click(sender As Object, e As System.EventArgs) Handles btnNew.ItemClick
        ' Each of these menu handlers only records a tool id and lets TrackUndo run it, so the
        ' work for every command lives in TrackUndo rather than in this form.
        glCurrUserTool = 2054
        TrackUndo()
    End Sub
    Private Sub OpenMenu_Click(sender As Object, e As System.EventArgs) Handles btnOpen.ItemClick
        ' In evaluation mode Open, Merge, Save, Save As and Print only show a notice, and the tool
        ' id is left unchanged.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  A sample file has been provided."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                glCurrUserTool = 2086
                TrackUndo()
        End Select
    End Sub
    Private Sub MergeMenu_Click(sender As Object, e As System.EventArgs) Handles btnMerge.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  A sample file has been provided"
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                glCurrUserTool = 2084
                TrackUndo()
        End Select
    End Sub
    Private Sub SaveMenu_Click(sender As Object, e As System.EventArgs) Handles btnSave.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  Saving files has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                glCurrUserTool = 2088
                TrackUndo()
        End Select

    End Sub
    Private Sub SaveAsMenu_Click(sender As Object, e As System.EventArgs) Handles btnSaveAs.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  Saving files has been disabled."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Case True
                glCurrUserTool = 2080
                TrackUndo()
        End Select
    End Sub
    Private Sub PrintMenu_Click(sender As Object, e As System.EventArgs) Handles btnPrint.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  Printing files has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case True
                glCurrUserTool = 2087
                TrackUndo()
        End Select
    End Sub
    Private Sub ExitMenu_Click(sender As Object, e As System.EventArgs) Handles btnExit.ItemClick
        glCurrUserTool = 2090
        TrackUndo()
    End Sub
    Private Sub UndoMenu_Click(sender As Object, e As System.EventArgs) Handles btnUndo.ItemClick
        glCurrUserTool = 2163
        TrackUndo()
    End Sub
    Private Sub SelectAllMenu_Click(sender As Object, e As System.EventArgs) Handles btnSelectAll.ItemClick
        glCurrUserTool = 2210
        TrackUndo()
    End Sub
    Private Sub ColorSelectMenu_Click(sender As Object, e As System.EventArgs) Handles btnColorSelect.ItemClick
        glCurrUserTool = 1069
        TrackUndo()
    End Sub
    Private Sub CopyMenu_Click(sender As Object, e As System.EventArgs) Handles btnCopy.ItemClick
        glCurrUserTool = 2035
        TrackUndo()
    End Sub
    Private Sub FlipHMenu_Click(sender As Object, e As System.EventArgs) Handles btnFlipH.ItemClick
        glCurrUserTool = 2083
        TrackUndo()
    End Sub
    Private Sub FlipVMenu_Click(sender As Object, e As System.EventArgs) Handles btnFlipV.ItemClick
        glCurrUserTool = 2089
        TrackUndo()
    End Sub
    Private Sub RotateMenu_Click(sender As Object, e As System.EventArgs) Handles btnRotate.ItemClick
        glCurrUserTool = 2194
        TrackUndo()
    End Sub
    Private Sub ZoomAllMenu_Click(sender As Object, e As System.EventArgs) Handles btnZoomAll.ItemClick
        ' Zoom commands use their own global and ProcessZoomCommands, so the current user tool
        ' stays active and can continue after zooming.
        glCurrZoomTool = 2270
        ProcessZoomCommands()
    End Sub
    Private Sub ZoomWindowMenu_Click(sender As Object, e As System.EventArgs) Handles btnZoomWindow.ItemClick
        glCurrZoomTool = 2273
        ProcessZoomCommands()
    End Sub
    Private Sub ZoomSelectedMenu_Click(sender As Object, e As System.EventArgs) Handles btnZoomSelected.ItemClick
        glCurrZoomTool = 2277
        ProcessZoomCommands()
    End Sub
    Private Sub GroupMenu_Click(sender As Object, e As System.EventArgs) Handles btnGroup.ItemClick
        glCurrUserTool = 2100
        TrackUndo()
    End Sub
    Private Sub UngroupMenu_Click(sender As Object, e As System.EventArgs) Handles btnUngroup.ItemClick
        glCurrUserTool = 2101
        TrackUndo()
    End Sub
    Private Sub ContentsMenu_Click(sender As Object, e As System.EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub
    Private Sub PrintMarksMenu_Click(sender As Object, e As System.EventArgs) Handles btnPrintMarks.ItemClick
        ' Toggles the setting and tells the user the new state; the caption is kept in step with
        ' the value, as in Load.
        udtPrint.PrintMarks = Not udtPrint.PrintMarks
        If udtPrint.PrintMarks = True Then
            If udtPrint.PrintMarkStyle = -1 Then udtPrint.PrintMarkStyle = 0
            btnPrintMarks.Caption = "Print Registration Marks - ON"
            sMsg = "Printing registration marks has been turned on"
            iResponse = CustomBox(sMsg, 1)
        Else
            btnPrintMarks.Caption = "Print Registration Marks - OFF"
            sMsg = "Printing registration marks has been turned off"
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    Private Sub ObjectInfoMenu(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnObjectInfo.ItemClick
        glCurrUserTool = 2161
        ' Unlike most menu items, this goes to ProcessCommands directly rather than through
        ' TrackUndo.
        ProcessCommands()
    End Sub
    Private Sub CAD1_SelectObject() Handles CAD1.SelectObjectEvent
        Try
            'This event is called when an object is selected.
            glPrevUserTool = glCurrUserTool
            gbSelectFlag = True

            ' For tools 2035 and 2161, selecting an object is what supplies their input, so
            ' selecting calls TrackUndo again to carry the tool forward; the other listed ids are
            ' left to wait without action.
            Select Case glCurrUserTool
                Case 2035, 2161
                    TrackUndo()
                Case 2084
                Case 2086
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey, btnDel.ItemClick
        ' Delete only starts a tool when there is a selection, so pressing it with nothing
        ' selected does nothing.
        If CAD1.IsAnythingSelected = True Then
            glCurrUserTool = 2070
            If glCurrUserTool > 0 Then TrackUndo()
        End If
    End Sub
    Private Sub CAD1_EscapeKey() Handles CAD1.EscapeKey, btnESC.ItemClick
        'This event is called when the ESC key is pressed.
        Dim retval As Boolean
        ' Tool 2241, the one started by the text button, has an operation in progress that must be
        ' aborted before the general reset below.
        Select Case glCurrUserTool
            Case 2241
                CAD1.AbortOperation()
        End Select

        retval = CAD1.DeSelectAll()
        CAD1.ClearCommand()
        CAD1.AbortTool()
        CAD1.RedrawTool()
        ' Resetting to 0 ends the active tool, so CAD1_UserToolLButtonDown ignores clicks until a
        ' new tool is chosen.
        glCurrUserTool = 0
    End Sub
    Private Sub CAD1_DrawingModified() Handles CAD1.DrawingModified
        gbDrawingHasChanged = True
    End Sub
    Private Sub CAD1_SpaceBar() Handles CAD1.SpaceBar, btnSPC.ItemClick
        ' Repeats the tool last recorded in CAD1_SelectObject; if that was 0 nothing runs.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then
            TrackUndo()
        End If
    End Sub
    Private Sub CAD1_ToolComplete(id As Integer) Handles CAD1.ToolComplete
        ' TrackUndo runs when tool 2139 completes, and also when any tool completes while 2139 is
        ' still current. For example, an id of 2100 with glCurrUserTool already 2139 still calls
        ' TrackUndo.
        If id = 2139 Then glCurrUserTool = 2139

        Select Case glCurrUserTool
            Case 2139
                TrackUndo()
        End Select

    End Sub
    Private Sub CAD1_NewCommand(id As Integer) Handles CAD1.NewCommand
        Select Case id
            ' Ids 2270–2274 and 2277 are zoom commands and keep the user tool untouched; every
            ' other intercepted command becomes the current user tool. The zoom menu ids 2270,
            ' 2273 and 2277 fall inside this set.
            Case 2270 To 2274, 2277
                glCurrZoomTool = id
                ProcessZoomCommands()
            Case Else
                glCurrUserTool = id
                TrackUndo()
        End Select

    End Sub
    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey, btnEnt.ItemClick
        CAD1.ProcessEnterKey()
    End Sub
    Private Sub CAD1_UserToolLButtonDown(x As Double, y As Double) Handles CAD1.UserToolLButtonDown
        ' Mouse presses are only passed on while a user tool is active; after Escape sets the tool
        ' to 0 they are ignored.
        If glCurrUserTool <> 0 Then
            CADMouseDown(x, y)
        End If
    End Sub

    Private Sub btnSetup_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnSetup.ItemClick
        ' An empty drawing is refused first, before any layout or grouping checks.
        If CAD1.IsDrawingEmpty = True Then
            sMsg = "Please open a file before proceeding to layout setup"
            iResponse = CustomBox(sMsg, 1)
        ElseIf gbLayoutSet = True And gbStyleSaved = False Then
            sMsg = "Current layout has not been saved.  Save layout?"
            iResponse = CustomBox(sMsg, 3)
            If iResponse = 2 Then
                sMsg = "After saving the layout, press the Set Up button again to change the layout configuration."
                iResponse = CustomBox(sMsg, 1)
                frmSaveLayout.ShowDialog()
            Else
                ' Any other answer discards the fabric rectangle and stripes before the grouping
                ' check, so they are gone even if setup is then refused.
                EraseWalls()
                EraseStripePlaid()
                If CheckForAllBlocks() Then
                    sMsg = "This file contains patterns that have not been grouped. Please group pattern pieces before proceeding.  See Group Patterns in the help file."
                    iResponse = CustomBox(sMsg, 1)
                    Exit Sub
                End If
                frmSetup.ShowDialog()
                ' After setup creates a new layout, it counts as unsaved, so the next Set Up press
                ' will prompt again.
                gbStyleSaved = False
            End If
        ElseIf CheckForAllBlocks() Then
            sMsg = "This file contains patterns that have not been grouped. Please group pattern pieces before proceeding.  See Group Patterns in the help file."
            iResponse = CustomBox(sMsg, 1)
        Else
            frmSetup.ShowDialog()
        End If
    End Sub
    Private Sub btnStripes_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnStripes.ItemClick
        frmStripes.ShowDialog()
    End Sub
    Private Sub btnShowStripes_ItemClick(sender As System.Object, e As System.EventArgs) Handles btnShowStripes.ItemClick
        ' Flips the stripe and plaid visibility, updates the button image to match, then asks
        ' ProcessCommands to apply tool 1082. glCurrUserTool is left at 1082 afterward.
        gbShowStripePlaid = Not gbShowStripePlaid
        glCurrUserTool = 1082

        Select Case gbShowStripePlaid
            Case False
                btnShowStripes.Glyph = My.Resources.HideLayers
            Case True
                btnShowStripes.Glyph = My.Resources.ShowLayers
        End Select
        ProcessCommands()
    End Sub
    Private Sub btnText_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnText.ItemClick
        glCurrUserTool = 2241
        TrackUndo()
    End Sub
    Private Sub CalculateMenu_Click(sender As Object, e As System.EventArgs) Handles btnCalculate.ItemClick
        ' The yardage calculation needs a layout; gbLayoutSet is set by setup or by opening a
        ' drawing that has layout data.
        If gbLayoutSet Then
            glCurrUserTool = 2030
            TrackUndo()
        Else
            sMsg = "Fabric layout must be created first."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub
    Private Sub btnReprint_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnReprint.ItemClick
        frmReprint.ShowDialog()
    End Sub
    Private Sub btnOpenFolder_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpenFolder.ItemClick
        ' Opens Windows Explorer on the program's system folder.
        System.Diagnostics.Process.Start("explorer.exe", gsSystemPath)
    End Sub

    Private Sub btnView_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnView.ItemClick
        frmLayoutDetails.ShowDialog()
    End Sub


    Private Sub btnTouchMode_ItemClick(sender As System.Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnTouchMode.ItemClick
        ' Only flips the flag; nothing on this form reads it.
        udtGlobal.TouchMode = Not udtGlobal.TouchMode

    End Sub

    Private Sub btnSelect_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles btnSelect.CheckedChanged
        ' While the button is checked, new picks are added to the current selection instead of
        ' replacing it.
        gActiveCAD.SetAddToSelection(btnSelect.Checked)
    End Sub

    Private Sub picIcon_Click(sender As Object, e As EventArgs)
        Dim passProtected As Boolean = False
        Dim adminPassword As String = ""
        Dim passwordEnter As String = ""
        Dim retval As Integer = 0
        Static STState As Integer = 0

        Try
            ' USE THIS FLAGS FOR WHEN RUNNING PROGRAM READY TO RETAIL PRODUCT
            If gbReleaseMode Then
                retval = CInt(InputBox("Enter Admin Access Code", udtGlobal.ProgramTitle))

                ' RETAIL MODE
                If retval <> 1961 Then Exit Sub
            End If

            gbReleaseMode = False
            gbRetailMode = True

        Catch ex As Exception
            GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    Private Sub btnPan_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnPan.ItemClick
        glCurrUserTool = 2005
        TrackUndo()
    End Sub

End Class
