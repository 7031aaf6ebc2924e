' Handles the main form's startup, shutdown and resizing, plus the toolbar clicks for units,
' calculator and the File commands. Load restores the saved look, toolbar layout and window
' geometry and fills the line-style combo from the CAD control. It then opens a drawing: the demo
' file in evaluation mode, or through OpenStyle when a style is set to open. Most toolbar handlers
' store a tool code in glCurrUserTool and call TrackUndo. In evaluation mode the Open, Merge,
' Save, Save As and Print handlers show a message instead. The shared bIsLoading flag keeps Resize
' from redrawing while Load is still setting the window state and size.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Customization
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraEditors.Repository
Imports System.IO

Partial Friend Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    '**************************************************************
    '                  MAIN FORM EVENTS
    '**************************************************************

    Private Sub frmPEMain_Load(sender As System.Object, e As EventArgs) Handles MyBase.Load
        Dim lNumLayers As Integer = 0
        Dim lCount As Integer = 0

        ' StartProgram runs before the Try block, so an exception thrown there is not routed to
        ' GeneralError and bIsLoading is not yet set.
        Call StartProgram()

        ' Setting WindowState, Size and Location below raises Resize, and frmDrawing_Resize skips
        ' its redraw while this flag is True; Finally clears it even if loading fails.
        bIsLoading = True

        Try
            'Set skin style
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName) 'Must use this when using userlookandfeel
            BarAndDockingController1.LookAndFeel.SetSkinStyle(udtGlobal.SkinName) 'Must use this when using userlookandfeel
            Dim layout_file As String = gsSystemPath & "\Contents\Toolbars\PEToolbarLayout.xml"
            ' A missing layout file is not an error; the bar manager simply keeps its designed
            ' layout, and FormClosing writes this same path on exit.
            If File.Exists(layout_file) Then
                BarManager1.RestoreLayoutFromXml(layout_file)
            End If

            Me.WindowState = udtGlobal.WindowState
            Me.Text = udtGlobal.ProgramTitle

            ' Saved size and position only apply to a normal window. On a small display each
            ' dimension is cut down to the screen less 100, e.g. a width of 1024 gives 924 and a
            ' height of 768 gives 668.
            If udtGlobal.WindowState = FormWindowState.Normal Then
                Me.Size = udtGlobal.formMainSize
                Me.Location = udtGlobal.formMainPt
                If udtDisplay.Width < 1200 Then
                    Me.Width = udtDisplay.Width - 100
                End If
                If udtDisplay.Height < 825 Then
                    Me.Height = udtDisplay.Height - 100
                End If
            End If

            ' The touch bars follow udtGlobal.TouchMode; barTouchMode is set again further down
            ' after the drawing is loaded.
            barNumberPad.Visible = udtGlobal.TouchMode
            barTouchMode.Visible = udtGlobal.TouchMode

            'Set the gActiveCAD object to CAD1 since there is only 1 active CAD control
            gActiveCAD = CAD1

            Call SetMenuState()

            'initialize units
            Select Case udtGlobal.iUnits
                Case Is = 0 'initialize to English
                    btnUnits.Caption = "Units: IN"
                Case Is = 1 'initialize to Metric
                    btnUnits.Caption = "Units: CM"
            End Select

            '*********************************************************
            '   Empty the items in the line styles (_______) combobox
            '*********************************************************
            ricboStyle.Items.Clear()
            '*********************************************************
            '   Add special toolbar styles to the item collection
            '*********************************************************
            ricboStyle.Items.Add("_____________________________")
            ' After the underline entry the order of these items is fixed, so the index
            ' GetLineStyle returns below must match this order.
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(18)) 'notch
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(38)) 'hidden
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(41)) 'nag
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(44)) 'phantom
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(47)) 'large dash
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(37)) 'center line
            ricboStyle.Items.Add(gActiveCAD.GetLineTypeDescription(26)) 'mushshape

            sbColorEdit.EditValue = Obj.Color
            ' The width combo shows one less than the stored width, e.g. Obj.Width 1 appears as 0.
            sbcboWidth.EditValue = Obj.Width - 1
            sbcboStyle.EditValue = ricboStyle.Items(GetLineStyle()) 'this formats correctly

            ' Evaluation mode always loads the bundled demo drawing. Retail mode opens a style
            ' only when OpenPE is set; otherwise it starts with the default name "Drawing 1".
            Select Case gbRetailMode
                Case False
                    'load an example file for evaluation mode
                    layout_file = gsSystemPath & "\Examples\PEDemo_Blouse.las"
                    bReturnVal = CAD1.LoadLAS(layout_file)
                    CAD1.ZoomAllTool()
                Case True
                    'check to see if a LAS or Template file is set to open
                    Select Case udtGlobal.OpenPE
                        Case True
                            Call OpenStyle()
                        Case Else
                            gsDrawingName = "Drawing 1"
                    End Select
            End Select

            ' The layer, color, width and style are pushed to the CAD control only after any file
            ' is loaded, so they apply to new drawing rather than being replaced by the load.
            Obj.Layer = lySewLine 'set current layer

            gActiveCAD.ShowScrollBars(True)
            gActiveCAD.SetConstructionPoint(True)
            gActiveCAD.SetHandlePoint(True)
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.SetColor(-1, Obj.Color)
            gActiveCAD.SetLineWidth(-1, Obj.Width)
            gActiveCAD.SetLineType(-1, Obj.Style)
            gActiveCAD.SetAutoFocus(False)
            gActiveCAD.InterceptCommand(True)
            gActiveCAD.DelayZoomAllTool(100)
            barTouchMode.Visible = udtGlobal.TouchMode

            'Set Registration Marks
            Select Case udtPrint.PrintMarks
                Case False
                    btnPrintMarks.Caption = "Print Registration Marks - OFF"
                Case True
                    btnPrintMarks.Caption = "Print Registration Marks - ON"
                    ' A mark style of -1 is replaced with 0 only when marks are turned on; with
                    ' marks off it stays as stored.
                    If udtPrint.PrintMarkStyle = -1 Then udtPrint.PrintMarkStyle = 0 'Default to '+'
            End Select

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            ' Runs whether or not loading failed, so the command label is cleared and Resize is
            ' re-enabled either way.
            lblCmd.Text = ""
            bIsLoading = False
        End Try
    End Sub

    Private Sub frmPEMain_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The End in Finally ends the whole process after this handler, even if saving settings
        ' throws. gbProgramClosing makes sure the save and cleanup steps run only once.
        Try
            If Not gbProgramClosing Then
                Dim layout_file As String = gsSystemPath & "\Contents\Toolbars\PEToolbarLayout.xml"
                BarManager1.SaveLayoutToXml(layout_file)
                Call Settings.UpdateSettings()
                Call Settings.UpdateConfigSettings()
                Call KillTempFiles()
                Call ExitPatternEditor()
                gbProgramClosing = True
            End If

        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        Finally
            End
        End Try

    End Sub

    ''' <summary>
    ''' Loads the style named in settings from the last save path, writes the first undo snapshot,
    ''' optionally explodes blocks, and sets the sloper button from layers 43 to 47. It then clears
    ''' OpenPE so the style opens only on this startup.
    ''' </summary>
    Private Sub OpenStyle()
        Dim lLayerIdx As Integer = 0

        Try
            ' Adds a trailing backslash so that joining the style name forms a valid path, e.g. a
            ' folder "Styles" and a style "Blouse" give "Styles\Blouse.las".
            If Not udtGlobal.LastSavePath.ToLower.EndsWith("\") Then
                udtGlobal.LastSavePath = udtGlobal.LastSavePath + "\"
            End If

            'Open the last saved style
            sFileName = udtGlobal.LastSavePath & udtGlobal.OpenStyleName & ".las"
            sbDrawingName.Caption = "Drawing Name: " + sFileName

            'load the file
            If File.Exists(sFileName) Then bReturnVal = CAD1.LoadLAS(sFileName)

            'deselect all
            If Not gActiveCAD.IsDrawingEmpty() Then
                ' If the file was missing nothing is loaded, but the drawing name and undo
                ' snapshot below are still set from sFileName.
                bReturnVal = CAD1.DeSelectAll()
            End If

            'Set the Drawing Name
            gsDrawingName = sFileName

            'save the current view to LAS file to support undo/redo
            sUndoFileName = gsSystemPath + "\Contents\Undo\TempUndo" + CStr(giUndoLevel) + ".las"
            ' The snapshot is named after the current undo level, e.g. level 0 writes
            ' TempUndo0.las in the Undo folder.
            bReturnVal = gActiveCAD.SaveLAS(sUndoFileName)

            If udtGlobal.UngroupOnOpenFlag Then
                'if the loaded file contains a block, ungroup it
                If CheckBlocks() Then
                    ' Selecting everything before ExplodeTool ungroups every block in the drawing;
                    ' deselecting afterwards leaves the user with no selection.
                    bReturnVal = gActiveCAD.SelectAll()
                    gActiveCAD.ExplodeTool()
                    bReturnVal = gActiveCAD.DeSelectAll()
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    giUndoLevel = giUndoLevel + 1
                    ' The undo level always goes up, but the tool code is recorded only while the
                    ' level is below 25.
                    If giUndoLevel < 25 Then glPrevUndoTool(giUndoLevel) = 2100
                End If
            End If
            CAD1.DelayZoomAllTool(100)

            'Check if the layer with the sloper data exists
            If bReturnVal Then
                ' bReturnVal here holds the result of the last CAD call made above. The flags and
                ' button state come from the first layer found with data; if none of the five
                ' layers has data, the button ends up disabled with the ShowSloper glyph.
                For lLayerIdx = 43 To 47
                    Select Case gActiveCAD.GetLayerHasData(lLayerIdx)
                        Case True
                            gbSloperExists = True
                            gbShowSloper = True
                            btnShowSloper.Enabled = True
                            Me.btnShowSloper.Glyph = My.Resources.HideSloper
                            Exit For
                        Case Else
                            gbSloperExists = False
                            gbShowSloper = False
                            btnShowSloper.Enabled = False
                            btnShowSloper.Glyph = My.Resources.ShowSloper
                    End Select
                Next lLayerIdx
            End If

            'Only open last created PE file once
            udtGlobal.OpenPE = False
            ' Saves settings so that OpenPE stays False on the next start.
            Call Settings.UpdateSettings()

        Catch ex As Exception
            Call GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try

    End Sub

    Private Sub frmDrawing_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Normal and maximized states both redraw the CAD view. Minimizing disposes any helper
        ' forms that have been created, so they are not left open while the main form is hidden.
        If bIsLoading = False Then
            Select Case Me.WindowState
                Case Is = FormWindowState.Normal
                    CAD1.RedrawTool()
                Case Is = FormWindowState.Maximized
                    CAD1.RedrawTool()
                Case Is = FormWindowState.Minimized
                    If frmCalc.Created Then frmCalc.Dispose()
                    If frmDocker.Created Then frmDocker.Dispose()
                    If frmReprint.Created Then frmReprint.Dispose()
                    If frmTextEditor.Created Then frmTextEditor.Dispose()
                    If frmOpen.Created Then frmOpen.Dispose()
            End Select
        End If
    End Sub

    '*******************************************************
    '   MENUITEM BUTTON CLICK EVENTS FOR TOOLBAR BUTTONS
    '*******************************************************
    'Functions / Calculator
    Private Sub CalculatorMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalculator.ItemClick
        ' The calculator is not opened here; the handler only records the tool code and leaves the
        ' rest to TrackUndo.
        glCurrUserTool = 2030
        Call TrackUndo()
    End Sub

    Private Sub Units_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUnits.ItemClick

        ' Units switch between 0 and 1, and the factor and rounding change with them. 2.54 is the
        ' number of centimetres in an inch, so metric uses it and English uses 1.
        If udtGlobal.iUnits = 0 Then
            'change to metric
            udtGlobal.iUnits = 1
            udtGlobal.dUnits = 2.54
            udtGlobal.RoundUnits = 1

            btnUnits.Caption = "Units: CM"
        Else
            'change to english
            udtGlobal.iUnits = 0
            udtGlobal.dUnits = 1
            udtGlobal.RoundUnits = 3

            btnUnits.Caption = "Units: IN"
        End If

    End Sub

    'File / New
    Private Sub NewMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.ItemClick
        glCurrUserTool = 2054
        Call TrackUndo()
    End Sub

    'File / Open
    Private Sub OpenMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpen.ItemClick
        ' In evaluation mode opening a file is refused and the user is told a sample is provided.
        ' In retail mode the tool code is recorded and TrackUndo is called.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  A sample file has been provided."
                iResponse = CustomBox(sMsg, 1)
            Case True
                glCurrUserTool = 2086
                Call TrackUndo()
        End Select
    End Sub

    'File / Merge
    Private Sub MergeMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode.  A sample file has been provided."
                iResponse = CustomBox(sMsg, 1)
            Case True
                glCurrUserTool = 2084
                Call TrackUndo()
        End Select
    End Sub

    'File / Save
    Private Sub SaveMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.ItemClick
        ' Save, Save As and Print follow the same pattern as Open and Merge; only the message and
        ' the tool code differ.
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode. Saving files has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case True
                glCurrUserTool = 2088
                Call TrackUndo()
        End Select
    End Sub

    'File / Save As
    Private Sub SaveAsMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveAs.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode. Saving files has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case True
                glCurrUserTool = 2080
                Call TrackUndo()
        End Select
    End Sub

    'File / Print
    Private Sub PrintMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.ItemClick
        Select Case gbRetailMode
            Case False
                sMsg = "This program is running in evaluation mode. Printing files has been disabled."
                iResponse = CustomBox(sMsg, 1)
            Case True
                glCurrUserTool = 2087
                Call TrackUndo()
        End Select
    End Sub

End Class
