Imports CADEngine

Friend Module modPECommands

    Private sMsg As String
    Private iResponse As Integer
    Private iRotateDirection As Integer
    Private iSlashDirection As Integer
    Private bReturnVal As Boolean
    Private sUndoFileName As String = ""

    ' ---------------------------------------------------------------------
    ' Procedure : TrackUndo
    ' Purpose   : Called just prior to the end of a user CAD command.
    '             If an object is selected then save an Undo file.
    '             We will handle all user tools as single undo operations,
    '             for now.
    ' ---------------------------------------------------------------------
    Friend Sub TrackUndo()

        Try
            ' Zero means no user tool is active. In that case no snapshot is taken and
            ' ProcessCommands is not called.
            If glCurrUserTool Then

                Select Case glCurrUserTool
                    ' These tools take no snapshot and leave the docker as it is.
                    Case 1066, 2220, 2221, 2222, 2231, 2270, 2271, 2272, 2273, 2274, 2277
                        ' no undo operations...no change to drawing...don't ask if save is needed
                    Case 2030, 2034, 2050, 2054, 2080, 2081, 2086, 2087, 2088, 2130, 2136, 2161, 2163, 2164, 2210, 2212, 2242
                        ' no undo operations...no change to drawing...don't ask if save is needed
                        ' close docker...
                        If gbShowDocker Then CADMouseEvents.CloseDocker()
                    ' Besides taking no snapshot, 2139 has its tool cleared below instead of being
                    ' restarted.
                    Case 2139
                        ' no undo operations for this tool...no change to drawing...don't ask if save is needed
                    Case 2160
                        ' save the undo file
                        sUndoFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
                        ' save current document to new lev
                        bReturnVal = gActiveCAD.SaveLAS(sUndoFileName)
                        ' increment the Undo file counter
                        If giUndoLevel < 25 Then
                            ' not yet at max undo level of 25...keep on incrementing
                            giUndoLevel = giUndoLevel + 1
                            ' The snapshot just written is named after the level before the
                            ' increment, and the tool is filed under the new level. For example,
                            ' at level 3 the drawing goes to TempUndo3.las, the level becomes 4
                            ' and glPrevUndoTool(4) records the tool. Undo (2163) then steps back
                            ' to 3 and loads TempUndo3.las.
                            glPrevUndoTool(giUndoLevel) = glCurrUserTool
                        ElseIf giUndoLevel = 25 Then
                            ' at max undo level of 25...reset and delete all temp files
                            giUndoLevel = 0
                            KillTempFiles()
                        End If
                    ' Any tool id not listed above counts as changing the drawing. A new tool gets
                    ' an undo snapshot unless it is added to one of the lists.
                    Case Else
                        ' if any tool that creates or alters things has been touched...then perform undo operations and ask for save if needed
                        ' close docker...
                        If gbShowDocker Then CADMouseEvents.CloseDocker()
                        ' save the undo file
                        sUndoFileName = gsUndoPath & "TempUndo" & giUndoLevel & ".las"
                        ' save current document to new lev
                        bReturnVal = gActiveCAD.SaveLAS(sUndoFileName)
                        ' increment the Undo file counter
                        If giUndoLevel < 25 Then
                            ' not yet at max undo level of 25...keep on incrementing
                            giUndoLevel = giUndoLevel + 1
                            ' Same numbering as the 2160 branch. At level 3 this writes
                            ' TempUndo3.las, raises the level to 4 and stores the tool in
                            ' glPrevUndoTool(4). glPrevUndoTool must hold index 25, because the
                            ' level can reach 25 before it wraps.
                            glPrevUndoTool(giUndoLevel) = glCurrUserTool
                        ElseIf giUndoLevel = 25 Then
                            ' at max undo level of 25...reset and delete all temp files
                            giUndoLevel = 0
                            ' Once the level is back at zero, undo (2163) does nothing until the
                            ' next snapshot raises it again, so no undo step reaches past this
                            ' point.
                            KillTempFiles()
                        End If
                End Select

                ' set the previous user tool
                glPrevUserTool = glCurrUserTool

                ' check for any prereq operations for the command and then process them
                Select Case glCurrUserTool
                    ' These tools end here with glCurrUserTool set to zero instead of being
                    ' started again.
                    Case 2111, 2139
                        ' set the previous user tool to zero
                        glCurrUserTool = 0
                    Case Else
                        ' ProcessCommands dispatches on glCurrUserTool, which is unchanged here,
                        ' so the same tool starts again for its next use.
                        ProcessCommands()
                End Select
            End If
        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ' ---------------------------------------------------------------------
    ' Procedure : ProcessCommands
    ' Purpose   : process a user command
    ' ---------------------------------------------------------------------
    Friend Sub ProcessCommands()

        ' bResponse is never changed. It is only compared with gbRetailMode, so each ElseIf
        ' gbRetailMode = bResponse branch runs whenever retail mode is on.
        Dim bResponse As Boolean = True
        Dim bSuccess As Boolean = False
        Dim sTextToChange As String = ""
        Dim lTType As Long = -1
        Dim lRed As Long = -1
        Dim lGreen As Long = -1
        Dim lBlue As Long = -1
        Dim lLayer As Long = -1
        Dim lColor As Long = -1
        Dim sSaveType As String = ""

        Try

            'reset the command prompt
            gActiveCAD.ClearCommand()

            Select Case glCurrUserTool

                Case 2005
                    gActiveCAD.AutoPanTool()
                Case 1071
                    ' Invalid objects are removed before empty symbols are checked. Each routine
                    ' clears the selection on its own.
                    DeleteInvalidObjects()
                    DeleteEmptySymbolDefinitions()
                Case 1090
                    ' Clearing the click count and first handle makes the user tool start from its
                    ' first pick.
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(1)
                    ' glToolID keeps the engine's id for the tool just started. The same pattern
                    ' follows every tool start below.
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case 1067
                    ' show the docker
                    CADMouseEvents.ShowDocker()
                Case 2070
                    If gActiveCAD.IsAnythingSelected Then
                        gActiveCAD.EraseTool()
                        gActiveCAD.RedrawTool()
                    End If
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 2086
                    OpenDrawing()
                Case 2084
                    frmOpen.ShowDialog()
                Case 2054
                    ClearCurrentDrawing()
                Case 2088
                    If gbRetailMode = False Then
                        ' we are in trial mode...so disallow saving the drawing
                        sMsg = "This program is running in evaluation mode.  " & _
                               "This feature has been disabled."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    ElseIf gbRetailMode = bResponse Then
                        ' Purging and unloading happen before the empty test. A drawing that holds
                        ' only erased objects or unused symbol definitions therefore counts as
                        ' empty, and nothing is saved.
                        gActiveCAD.PurgeErased()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()
                        ' make sure the drawing does not become empty...nothing to save then...means no new name to use
                        If gActiveCAD.IsDrawingEmpty = False Then
                            ' check to see if the current drawing name is "", or "Drawing 1".
                            ' if these conditions are met, then perform a SaveFileAs
                            If gsDrawingName = "Drawing 1" Or gsDrawingName Is Nothing Or gsDrawingName = "" Then
                                ' first fix any invalid objects that may exit
                                DeleteInvalidObjects()
                                ' and save the file
                                SaveFileAs()
                            Else
                                ' The file extension picks the output format. It is lower-cased so
                                ' that names such as .PNG or .DXF still match. Every branch below
                                ' resets the undo level to zero after saving.
                                sSaveType = GetFileExtension(gsDrawingName).ToLower

                                ' first fix any invalid objects that may exit
                                DeleteInvalidObjects()

                                Select Case sSaveType
                                    ' SaveBitmap's result is not kept, so after an image save
                                    ' bSuccess is still False and gbDrawingHasChanged is not
                                    ' cleared. lLayer and lColor are passed as -1.
                                    Case ".jpg", ".bmp", ".png"
                                        'save an image file
                                        gActiveCAD.SaveBitmap(udtGlobal.CurrPath & gsDrawingName, lLayer, lColor)
                                        'reset undo parameters
                                        giUndoLevel = 0
                                        ' remove temp undo files
                                        KillTempFiles()
                                    Case ".dxf"
                                        ' save DXF file...can only save to file types of *.DXF.  No other outputs allowed.
                                        bSuccess = gActiveCAD.SaveDXF(udtGlobal.CurrPath & gsDrawingName)
                                        'reset undo parameters
                                        giUndoLevel = 0
                                        ' remove temp undo files
                                        KillTempFiles()
                                    Case Else
                                        ' save normally as a *.LAS file
                                        bSuccess = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
                                        'reset undo parameters
                                        giUndoLevel = 0
                                        ' remove temp undo files
                                        KillTempFiles()
                                End Select

                                ' if we were successful then reset gbDrawingHasChanged to False
                                If bSuccess Then
                                    ' The changed flag is cleared only when the DXF or LAS save
                                    ' reports success.
                                    gbDrawingHasChanged = False
                                End If
                            End If
                        End If
                    End If
                Case 2080
                    ' The evaluation-mode check returns before anything is purged or saved. Exit
                    ' Sub also skips the closing RedrawTool.
                    If gbRetailMode = False Then
                        ' we are in trial mode...so disallow saving the drawing
                        sMsg = "This program is running in evaluation mode.  " & _
                               "This feature has been disabled."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    ElseIf gbRetailMode = bResponse Then
                        ' first fix any invalid objects that may exit
                        DeleteInvalidObjects()
                        ' and save the file
                        gActiveCAD.PurgeErased()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()
                        ' Save As removes invalid objects before the purge, whereas the plain save
                        ' purges first. In both paths an empty drawing never opens the Save As
                        ' form.
                        If gActiveCAD.IsDrawingEmpty = False Then
                            ' show the save as form
                            SaveFileAs()
                        End If
                    End If
                Case 2087
                    If gbRetailMode = False Then
                        ' we are in trial mode...so disallow printing the drawing
                        sMsg = "This program is running in evaluation mode.  " & _
                               "This feature has been disabled."
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    ElseIf gbRetailMode = bResponse Then
                        ' file print
                        If gActiveCAD.IsDrawingEmpty = False Then
                            PrintCurrentDrawing()
                        End If
                    End If
                Case 2090
                    ExitPatternEditor()
                ' The level is lowered before the file is loaded, so the file read is the one
                ' written when the level last rose past this number. At level 0 nothing happens
                ' except that the tool is cleared.
                Case 2163
                    ' undo
                    If giUndoLevel > 0 Then
                        ' decrement the greatest Undo level
                        giUndoLevel = giUndoLevel - 1
                        'clear the current drawing and undelete it (or whatever)
                        gActiveCAD.ClearDrawing()
                        gActiveCAD.PurgeErased()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()
                        'load the previous undo file
                        sUndoFileName = gsSystemPath & "\Contents\Undo\TempUndo" & giUndoLevel & ".las"
                        ' When the file is not found, the drawing stays cleared and selection and
                        ' zoom are left as they are.
                        If System.IO.File.Exists(sUndoFileName) = True Then
                            'if the file exists, then load the file
                            bSuccess = gActiveCAD.LoadLAS(sUndoFileName)
                            ' unselect everything
                            gActiveCAD.DeSelectAll()
                            'update the zoom
                            gActiveCAD.ZoomPreviousTool()
                        End If
                    End If
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 2210
                    ' select all items in the current layer
                    bSuccess = gActiveCAD.SelectAll()
                    gActiveCAD.RedrawTool()
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 2212
                    ' select crossing items
                    gActiveCAD.SelectCrossingTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str1220
                Case 1069
                    ' select similar items based on color vaules
                    ' set the selection filter
                    bSuccess = gActiveCAD.First(lTType)
                    bSuccess = gActiveCAD.FirstSelected(lTType)
                    gActiveCAD.GetColorRGB(lTType, lRed, lGreen, lBlue)
                    ' The RGB of the first selected object becomes the selection filter. The
                    ' filter is active only around SelectAll and is switched off afterwards, so
                    ' later selections are not filtered by colour.
                    bSuccess = gActiveCAD.SetSelectionFilterByRGB(-1, -1, _
                                                               lRed, lGreen, lBlue, -1, _
                                                               -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    gActiveCAD.RedrawTool()
                    gActiveCAD.SetSelectionFilterActive(False)
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 1066
                    ' reverse selection results
                    bSuccess = gActiveCAD.ReverseSelection
                    gActiveCAD.RedrawTool()
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 2164
                    ' show the docker
                    CADMouseEvents.ShowDocker()
                Case 2120
                    gActiveCAD.LineTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str700
                Case 2040
                    gActiveCAD.ContinuousLineTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case 2031
                    gActiveCAD.CurveTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str330
                Case 2039
                    gActiveCAD.ParabolaTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case 2004
                    gActiveCAD.ArcTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str120
                Case 2033
                    gActiveCAD.CircleTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str310
                Case 2192
                    gActiveCAD.RectangleTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str1100
                Case 2218
                    gActiveCAD.LinDimTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str1235
                ' Layer 8 is the one GetObjectType reports as Internal Line. Layer and colour are
                ' set before PointTool starts and are then put back to Obj.Layer and Obj.Color.
                Case 2181 ' draw internal line (placed on layer 8, but retains entity values for subsequent draws)
                    gActiveCAD.SetLayer(-1, lyInternalLine)
                    gActiveCAD.SetColor(-1, colInternalLine)
                    gActiveCAD.PointTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    gActiveCAD.SetLayer(-1, Obj.Layer)
                    gActiveCAD.SetColor(-1, Obj.Color)
                Case 2241 ' draw text
                    ' The text check runs a second time in the Else branch and repeats the same
                    ' scan. A True result with an empty string means more than one text object is
                    ' selected.
                    If CheckForSelectedText(sTextToChange) = False Then
                        ' draw text...no object selected
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        frmMain.lblCmd.Text = My.Resources.str1405 ' mouse click to select the start of the text
                    Else
                        ' edit text object
                        ' check for a text object...gets parameters of the selected text object and its characteristics
                        If CheckForSelectedText(sTextToChange) Then
                            If sTextToChange <> "" Then
                                ' check for something selected
                                glCurrUserTool = 1048
                                ' The form is shown before the selected text is copied into it.
                                frmTextEditor.Show()
                                frmTextEditor.txtText.Text = sTextToChange
                            Else
                                ' more than one text object is selected
                                ' set the current tool to text
                                glCurrUserTool = 1048
                                ' show the docker so the user can pick the kind of vinyl
                                CADMouseEvents.ShowDocker()
                            End If
                        End If
                    End If
                Case 2230  ' modify object
                    ' check for something selected
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        frmMain.lblCmd.Text = My.Resources.str1300 ' mouse click to set first click of line object selected
                    End If
                Case 2001 ' modify object
                    ' check for something selected
                    If CheckForSelected() Then
                        ' get the number of objects selected
                        GetCounter()
                        glClickCount = 0
                        gActiveCAD.UserTool(4)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        frmMain.lblCmd.Text = My.Resources.str101 ' mouse click to set first click at start of object to delete
                    End If
                Case 2020 ' move selected objects [to break a piece from the layout]
                    gActiveCAD.BreakEntityTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str200
                Case 2035 ' show the properties of the selected object
                    If CheckForSelected() Then
                        ' show the properties of the selected object
                        CADMouseEvents.ShowDocker()
                        frmMain.lblCmd.Text = My.Resources.str322
                    End If
                Case 2041 ' show the attributes
                    If CheckForSelected Then
                        CADMouseEvents.ShowDocker()
                        frmMain.lblCmd.Text = My.Resources.str950
                    End If
                Case 2083  ' flip objects
                    If CheckForSelected Then
                        FlipSelected()
                    End If
                Case 2089
                    If CheckForSelected Then
                        FlipSelected()
                    End If
                Case 2121 ' move selected objects [to move or copy a selection]
                    ' check for something selected
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        frmMain.lblCmd.Text = My.Resources.str710
                    End If
                Case 2124
                    If CheckForSelected Then
                        LocateMidPoint()
                    End If
                Case 2133
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        frmMain.lblCmd.Text = My.Resources.str810
                    End If
                Case 2135
                    gActiveCAD.DeSelectAll()
                    gActiveCAD.MovePointTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str750
                Case 2190
                    ' move selected objects parallel based on common slope [to move objects parallel to selected ones]
                    If CheckForSelected() Then
                        ' first, get the slope of the selected line
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        frmMain.lblCmd.Text = My.Resources.str1109
                    End If
                Case 2194
                    If CheckForSelected Then
                        gActiveCAD.RotateTool()
                        glToolID = gActiveCAD.GetCurrentToolId()
                        gActiveCAD.SetUseToolDialogs(False)
                        frmMain.lblCmd.Text = My.Resources.str1116
                    End If
                Case 2198 ' clockwise rotation
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(2)
                        glToolID = gActiveCAD.GetCurrentToolId()
                        iRotateDirection = -1
                        frmMain.lblCmd.Text = My.Resources.str1112
                    End If
                Case 2215 ' perpendicular
                    If CheckForSelected Then
                        glClickCount = 0
                        ' show the slant perp docker
                        CADMouseEvents.ShowDocker()
                        frmMain.lblCmd.Text = My.Resources.str1205
                    End If
                Case 2229 ' parallel
                    If CheckForSelected Then
                        ' paralleled slashed line on first selected line
                        bSuccess = gActiveCAD.FirstSelected(glEHandle0)
                        GetPointBP(glEHandle0, 0, gdpP0)
                        ' adjust for cadcontrol 23.1
                        gdpP0.X = gdpP0.X
                        gdpP0.Y = gdpP0.Y
                        ' show the slant parallel docker
                        CADMouseEvents.ShowDocker()
                        frmMain.lblCmd.Text = My.Resources.str1201
                    End If
                Case 1072
                    If CheckForSelected() Then
                        ' first, select a line to change rescaling measurement
                        ' paralleled slashed line on first selected line
                        bSuccess = gActiveCAD.FirstSelected(glEHandle0)
                        GetPointBP(glEHandle0, 0, gdpP0)
                        ' adjust for cadcontrol 23.1
                        gdpP0.X = gdpP0.X
                        gdpP0.Y = gdpP0.Y
                        ' show the scale docker
                        frmCalcScale.Show()
                        frmMain.lblCmd.Text = My.Resources.str11152
                    End If
                Case 2110
                    gActiveCAD.TrimTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str500
                Case 2160 ' offset the selected object
                    ' When the docker is already open, its apply button runs the offset straight
                    ' away. Otherwise the docker is opened and the prompt asks for input.
                    If gbShowDocker Then
                        ' run the cmdOFApply_Click procedure...select the radio button for offset
                        frmDocker.cmdOFApply.PerformClick()
                    Else
                        CADMouseEvents.ShowDocker()
                        frmMain.lblCmd.Text = My.Resources.str900
                    End If
                Case 2052
                    ' use frmOffset
                Case 2053
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(4)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    iRotateDirection = -1
                    frmMain.lblCmd.Text = My.Resources.str400
                Case 2223
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(1)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    iSlashDirection = -1
                    frmMain.lblCmd.Text = My.Resources.str1250
                Case 2226
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(2)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    iSlashDirection = -1
                    frmMain.lblCmd.Text = My.Resources.str1240
                Case 2240
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(4)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str1401
                Case 2243
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(5)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str1410
                Case 2131
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(4)
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str800
                Case 2182
                    glClickCount = 0
                    glEHandle0 = 0
                    CADMouseEvents.ShowDocker()
                Case 2228
                    glClickCount = 0
                    glEHandle0 = 0
                    ' first select everything in the current layer
                    gActiveCAD.SelectAll()
                    CADMouseEvents.ShowDocker()
                    frmMain.lblCmd.Text = My.Resources.str1150
                Case 2136, 2138
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.MeasureDistanceTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str815
                    CADMouseEvents.ShowDocker()
                Case 2130
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.MeasureAngleTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str826
                    CADMouseEvents.ShowDocker()
                Case 2242
                    glCurrUserTool = 2242
                    frmTapeMeas.Show()
                Case 2270
                    ' zoom extents
                    gActiveCAD.ZoomAllTool()
                    ' set the current user tool to the previous zoom tool
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 2273
                    ' zoom window
                    gActiveCAD.ZoomWindowTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                    frmMain.lblCmd.Text = My.Resources.str1600
                Case 2191
                    ' redraw
                    gActiveCAD.RedrawTool()
                    ' set the current user tool to the previous zoom tool
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 1062
                    ' set layers
                    glClickCount = 0
                    glEHandle0 = 0
                    CADMouseEvents.ShowDocker()
                Case 2032
                    ' hatch area tool
                    If CheckForSelected Then
                        CADMouseEvents.ShowDocker()
                    End If
                Case 2034
                    ' Construction and handle points are switched together, based only on the
                    ' current construction-point state.
                    gbConstPoints = gActiveCAD.GetConstructionPoint()
                    If gbConstPoints = False Then
                        gActiveCAD.SetConstructionPoint(True)
                        gActiveCAD.SetHandlePoint(True)
                    Else
                        gActiveCAD.SetConstructionPoint(False)
                        gActiveCAD.SetHandlePoint(False)
                    End If
                    gActiveCAD.RedrawTool()
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
                Case 2050
                    ' show the docker
                    CADMouseEvents.ShowDocker()
                Case 2030
                    ' show the calculator form
                    frmCalc.Show()
                Case 2162
                    ' edit pattern
                    glCurrUserTool = 2162
                    CADMouseEvents.ShowDocker()
                Case 2137, 2195, 2214
                    ' mitre, rounding, selection filter...the docker's apply does the work
                    CADMouseEvents.ShowDocker()
                Case 2219
                    ' seam allowance around the selected objects
                    If CheckForSelected() Then
                        CADMouseEvents.ShowDocker()
                    End If
                Case 2150
                    ' notches...click on the selected edge, then the docker
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(1)
                        glToolID = gActiveCAD.GetCurrentToolId()
                    End If
                Case 2082
                    ' fold out...pick three lines, then the docker
                    glClickCount = 0
                    glEHandle0 = 0
                    gActiveCAD.UserTool(3)
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case 2002, 2003
                    ' align the selected objects horizontally or vertically...two clicks
                    If CheckForSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(2)
                        glToolID = gActiveCAD.GetCurrentToolId()
                    End If
                Case 2231
                    ' point midway between two clicks
                    glClickCount = 0
                    gActiveCAD.UserTool(2)
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case 2161
                    If CheckForSelected() Then
                        ' create a new layout and place selected objects onto the layout (ready for drawing tools)
                        frmPEObjects.ShowDialog()
                        ' reset the command prompt
                        frmMain.lblCmd.Text = ""
                    End If
                Case 2100
                    ' create layout blocks
                    CreateLayoutBlocks()
                Case 2101
                    ' explode entity
                    gActiveCAD.ExplodeTool()
                    ' Symbol definitions left unused after the explode are unloaded straight away.
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    ' set the previous user tool & reset the command cursor and prompt
                    glCurrUserTool = 0
                    frmMain.lblCmd.Text = ""
            End Select

            ' always redraw the screen after each run
            gActiveCAD.RedrawTool()

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ' ---------------------------------------------------------------------
    ' Procedure : CheckForSelected
    ' Purpose   : Checks for selected objects and acts accordingly
    ' ---------------------------------------------------------------------
    Friend Function CheckForSelected() As Boolean

        Dim lSelectCount As Long

        ' The function returns True unless a rule below fails.
        CheckForSelected = True

        With gActiveCAD
            ' check for no object selected, clear tool id and global tool access...instruct the user
            If gActiveCAD.IsAnythingSelected = False Then
                Select Case glCurrUserTool
                    ' These tools keep glCurrUserTool set when nothing is selected, so they stay
                    ' chosen while the user makes a selection. Every other tool is cleared.
                    Case 2032, 2035, 2121, 2124, 2161, 2215, 2230
                        frmMain.lblCmd.Text = My.Resources.str2000
                        CheckForSelected = False
                    Case Else
                        CheckForSelected = False
                        frmMain.lblCmd.Text = "Please select object(s) first and then choose the tool."
                        glCurrUserTool = 0
                End Select
            Else
                ' something is selected, return the value of TRUE
                ' check for selection count and take care of specific user tool requirements
                Select Case glCurrUserTool
                    ' Tool 2219 needs at least two selected objects. One selected object gives a
                    ' message and returns False.
                    Case 2219
                        ' get the current selection count
                        lSelectCount = gActiveCAD.GetSelectionCount()
                        ' the selection count must be two or more
                        If lSelectCount < 2 Then
                            sMsg = "Please select two or more adjoining objects."
                            iResponse = CustomBox(sMsg, 1)
                            CheckForSelected = False
                        End If
                End Select
            End If
        End With

    End Function

    ' ---------------------------------------------------------------------
    ' Procedure : CheckForSelectedText
    ' Purpose   : gets the properties of a selected text object
    ' ---------------------------------------------------------------------
    Friend Function CheckForSelectedText(ByRef sTextToChange As String) As Boolean

        Dim bReturnVal As Boolean = False
        Dim lType As Long = 0
        Dim lEHnd As Long = 0
        Dim iTextCount As Integer = 0
        Dim lRed As Long = 0
        Dim lGreen As Long = 0
        Dim lBlue As Long = 0

        ' Results: False and an empty string when no text is selected. True and the text when
        ' exactly one text object is selected. True and an empty string when more than one is
        ' selected.
        CheckForSelectedText = False
        ' first see if a text object is selected...we can only change one text object at a time

        If gActiveCAD.IsAnythingSelected Then
            bReturnVal = gActiveCAD.First(lEHnd)
            bReturnVal = gActiveCAD.FirstSelected(lEHnd)

            While bReturnVal = True
                lType = gActiveCAD.GetKind(lEHnd)
                ' Kind 7 is the kind handled as text throughout this module.
                If lType = 7 Then
                    iTextCount = iTextCount + 1
                End If
                bReturnVal = gActiveCAD.NextSelected(lEHnd)
            End While

            If iTextCount = 0 Then
                'nothing but maybe other objectes selected
                CheckForSelectedText = False
                sTextToChange = ""
            ElseIf iTextCount = 1 Then
                'only one text object is selected...then get its characteristics
                bReturnVal = gActiveCAD.FirstSelected(lEHnd)

                While bReturnVal = True
                    lType = gActiveCAD.GetKind(lEHnd)
                    If lType = 7 Then
                        'change the string and grab the text characteristics
                        sTextToChange = gActiveCAD.GetTextString(lEHnd)
                        udtText.FontName = gActiveCAD.GetTextFont(lEHnd)
                        udtText.TextHeight = gActiveCAD.GetTextHeight(lEHnd)
                        udtText.TextAngle = gActiveCAD.GetTextAngle(lEHnd)
                        'get the text's color
                        gActiveCAD.GetColorRGB(lEHnd, lRed, lGreen, lBlue)
                        udtText.TextColor = System.Drawing.Color.FromArgb(CInt(lRed), CInt(lGreen), CInt(lBlue))
                        GetPointBP(lEHnd, 0, gdpP0)
                        ' For a single text object, glEHandle0 and gdpP0 hold its handle and base
                        ' point for the editor.
                        glEHandle0 = lEHnd
                        Exit While
                    Else
                        bReturnVal = gActiveCAD.NextSelected(lEHnd)
                    End If
                End While
                'one text object is selected
                CheckForSelectedText = True
            ElseIf iTextCount > 0 Then
                'more than one object selected...so check to make sure something is selected
                CheckForSelectedText = True
                sTextToChange = ""
            End If
        End If

    End Function

    ' ---------------------------------------------------------------------
    ' Procedure : GetCounter
    ' Purpose   : Store the EHandle in the array of selected objects
    '             Counters shows a piece of equipment, material, or object
    ' ---------------------------------------------------------------------
    Friend Function GetCounter() As Integer

        Dim lEHnd As Long
        Dim lSelectCount As Long = 0
        Dim bSuccess As Boolean
        Dim y As Long

        With gActiveCAD
            ' store the number of objects selected
            lSelectCount = gActiveCAD.GetSelectionCount()

            ' redim the size of the array
            ReDim gTempEHandles(lSelectCount)

            ' get the first object selected
            If .FirstSelected(lEHnd) Then

                ' loop through each object selected
                For y = 0 To lSelectCount - 1
                    ' get the handle of the current entity
                    bSuccess = gActiveCAD.GetCurrentEntity(gTempEHandles(y))
                    ' get the next entity selected
                    bSuccess = gActiveCAD.NextSelected(lEHnd)
                Next

            End If

            giEntityCount = lSelectCount

            'return count
            GetCounter = lSelectCount
        End With

    End Function

    ' ---------------------------------------------------------------------
    ' Procedure : GetSortedEntityCounter
    ' Purpose   : This Function gets the ehandles of the entire layout,
    '             ordered from top to bottom and left to right.
    '             It gets the counter but puts everything in order.
    ' ---------------------------------------------------------------------
    Friend Function GetSortedEntityCounter() As Integer

        Dim lSelectCount As Long = 0
        Dim lCount As Long
        Dim arrTempEHandles As ArrayList
        Dim lEHndCount As Long

        GetSortedEntityCounter = 0

        Try

            ' establish the select count as the entire drawing
            lSelectCount = gActiveCAD.GetSelectionCount()

            ' redim the size of this array
            ReDim gTempEHandles(lSelectCount)

            ' get an array of sorted entity handles that are currently in the layout
            arrTempEHandles = gActiveCAD.SortSelected(lEHndCount)

            ' The handle count comes from SortSelected, not from the selection count. With zero
            ' handles the array keeps its default values and 0 is returned.
            If lEHndCount > 0 Then

                ' populate the gTempEHandles array with the returned values from
                ' the sortselected function
                For lCount = 0 To lEHndCount - 1
                    gTempEHandles(lCount) = arrTempEHandles.Item(lCount)
                Next

            End If

            ' get the entire counter
            giEntityCount = lEHndCount
            GetSortedEntityCounter = lEHndCount

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Function

    ' ---------------------------------------------------------------------
    ' Procedure : GetSelectedObjectProperties
    ' Purpose   : This Procedure gets information about the selected
    '             objects.  If one object is selected, then it gets
    '             specific details for that object.  If more than one
    '             object is selected, then it gets a total length
    '             for that group of objects.
    ' ---------------------------------------------------------------------
    Friend Sub GetSelectedObjectProperties()

        Dim lEHnd As Long
        Dim gFoundTarget As Boolean
        Dim lSelectCount As Long
        Dim point0 As Point2d
        Dim lType As Long
        Dim lLayer As Long
        Dim dSymAngle As Double = 0#
        Dim y As Integer = 0
        Dim dTotalLineLength As Double = 0#
        Dim dLineLength As Double = 0#
        Dim dArcLength As Double = 0#
        Dim dParabolaLength As Double = 0#
        Dim sObjectType As String = ""
        Dim sObjectString As String = ""
        Dim sObjectName As String = ""
        Dim sUnitsCommand As String = ""
        Dim sLengthCommand As String = ""
        Dim sFontCommand As String = ""
        Dim sTextCommand As String = ""
        Dim sAngleCommand As String = ""
        Dim sStringCommand As String = ""
        Dim sSymbolName As String = ""
        Dim sTransformationsCommand As String = ""
        Dim sScaleFactorCommand As String = ""
        Dim sSymbolAngleCommand As String = ""
        Dim sNewCommand As String = ""
        Dim sFontName As String = ""
        Dim dAngle As Double = 0.0#
        Dim iHeight As Double = 0.0#

        Try

            ' get the number of objects selected
            lSelectCount = gActiveCAD.GetSelectionCount()

            ' With exactly one object selected, the text shows that object's details. With two or
            ' more it shows the summed length. With none it is cleared.
            If lSelectCount = 1 Then

                ' Get the EntityHandle of the object that was selected
                gFoundTarget = gActiveCAD.First(lEHnd)
                ' get the first object selected
                gFoundTarget = gActiveCAD.FirstSelected(lEHnd)

                While gFoundTarget = True

                    ' get the type of object
                    lType = gActiveCAD.GetKind(lEHnd)
                    ' get the layer of the object
                    lLayer = gActiveCAD.GetLayer(lEHnd)

                    ' determine the type of object
                    Select Case lType

                        Case 1 ' line
                            sObjectName = "Line"
                            ' get the type of line we are dealing with
                            sObjectType = GetObjectType(lLayer)
                            gFoundTarget = gActiveCAD.EntityLength(lEHnd, dLineLength)
                            ' Lengths are scaled by dUnits only when iUnits is 1. For example, a
                            ' length of 100 with dUnits 0.5 shows as 50, rounded to RoundUnits
                            ' places.
                            If udtGlobal.iUnits = 1 Then dLineLength = dLineLength * udtGlobal.dUnits
                            sUnitsCommand = "Object: " & sObjectName & ", "
                            sLengthCommand = "Length: " & Math.Abs(Math.Round(dLineLength, udtGlobal.RoundUnits))
                            sNewCommand = sNewCommand & sUnitsCommand & sLengthCommand
                            frmMain.lblCmd.Text = sNewCommand

                        Case 8 ' arc
                            sObjectName = "Arc"
                            ' get the type of arc
                            sObjectType = GetObjectType(lLayer)
                            gFoundTarget = gActiveCAD.EntityLength(lEHnd, dArcLength)
                            If udtGlobal.iUnits = 1 Then dArcLength = dArcLength * udtGlobal.dUnits
                            sUnitsCommand = "Object: " & sObjectName & ", "
                            sLengthCommand = "Length: " & Math.Abs(Math.Round(dArcLength, udtGlobal.RoundUnits))
                            sNewCommand = sNewCommand & sUnitsCommand & sLengthCommand
                            frmMain.lblCmd.Text = sNewCommand

                        Case 3 ' circle
                            sObjectName = "Circle"
                            sObjectType = GetObjectType(lLayer) 'enlargement, reduction, commonpoint,
                            gFoundTarget = gActiveCAD.EntityLength(lEHnd, dArcLength)
                            If udtGlobal.iUnits = 1 Then dArcLength = dArcLength * udtGlobal.dUnits
                            sUnitsCommand = "Object: " & sObjectName & ", "
                            sLengthCommand = "Circumference: " & Math.Abs(Math.Round(dArcLength, udtGlobal.RoundUnits))
                            sNewCommand = sNewCommand & sUnitsCommand & sLengthCommand
                            frmMain.lblCmd.Text = sNewCommand

                        Case 2 ' point
                            sObjectName = "Point"
                            sUnitsCommand = "Object: " & sObjectName & ", "
                            sNewCommand = sNewCommand & sUnitsCommand
                            frmMain.lblCmd.Text = sNewCommand

                        Case 7 ' text
                            dAngle = gActiveCAD.GetTextAngle(lEHnd)
                            dAngle = Math.Round(RAD2DEG(dAngle), 1)
                            iHeight = gActiveCAD.GetTextHeight(lEHnd)
                            ' Text height is always scaled by dUnits, whatever iUnits is, and is
                            ' shown to one decimal. The angle is converted to degrees, also to one
                            ' decimal.
                            iHeight = Math.Round(iHeight * udtGlobal.dUnits, 1)
                            sFontName = gActiveCAD.GetTextFont(lEHnd)
                            sObjectName = "Text"
                            sUnitsCommand = "Object: " & sObjectName & ", Font: " & sFontName & ", Angle: " & dAngle & ", Height: " & iHeight
                            sNewCommand = sUnitsCommand
                            frmMain.lblCmd.Text = sNewCommand

                        Case 102 ' parabola
                            sObjectName = "Parabola"
                            gFoundTarget = gActiveCAD.EntityLength(lEHnd, dParabolaLength)
                            If udtGlobal.iUnits = 1 Then dParabolaLength = dParabolaLength * udtGlobal.dUnits
                            sUnitsCommand = "Object: " & sObjectName & ", "
                            sLengthCommand = "Length: " & Math.Abs(Math.Round(dParabolaLength, udtGlobal.RoundUnits))
                            sNewCommand = sNewCommand & sUnitsCommand & sLengthCommand
                            frmMain.lblCmd.Text = sNewCommand

                        Case 14 ' symobl
                            sObjectName = "Symbol"

                            'get the location and angle of the symbol
                            GetPointBP(lEHnd, 0, point0)
                            sSymbolName = gActiveCAD.GetSymbolName(lEHnd)
                            dSymAngle = gActiveCAD.GetSymAngle(lEHnd)
                            ' convert radians to degrees
                            dSymAngle = Math.Round(RAD2DEG(dSymAngle))
                            ' One turn is taken off at most. For example, 370 shows as 10, while
                            ' 360 stays 360.
                            If dSymAngle > 360 Then
                                dSymAngle = dSymAngle - 360
                            End If

                            sNewCommand = sNewCommand & "Symbol Name: " & sSymbolName & ", Angle: " & dSymAngle
                            frmMain.lblCmd.Text = sNewCommand

                    End Select

                    ' get the next entity
                    gFoundTarget = gActiveCAD.NextSelected(lEHnd)

                End While

            ElseIf lSelectCount > 0 Then

                ' get the current handle of the selected entity
                gFoundTarget = gActiveCAD.FirstSelected(lEHnd)

                ' loop through the selected objects
                For y = 0 To lSelectCount - 1

                    lType = gActiveCAD.GetKind(lEHnd)
                    If lType = 1 Then
                        ' line
                        gFoundTarget = gActiveCAD.EntityLength(lEHnd, dLineLength)
                        ' set the other length variables to zero
                        dArcLength = 0.0#
                        dParabolaLength = 0.0#
                    ElseIf lType = 8 Then
                        ' arc
                        gFoundTarget = gActiveCAD.EntityLength(lEHnd, dArcLength)
                        dLineLength = 0.0#
                        dParabolaLength = 0.0#
                    ElseIf lType = 102 Then
                        ' parabola
                        gFoundTarget = gActiveCAD.EntityLength(lEHnd, dParabolaLength)
                        dArcLength = 0.0#
                        dLineLength = 0.0#
                    End If

                    ' Only lines, arcs and parabolas count towards the total. The other two
                    ' lengths were zeroed above, so each entity adds just its own length. Circles
                    ' and all other kinds are skipped.
                    If lType = 1 OrElse lType = 8 OrElse lType = 102 Then
                        ' sum up the lengths
                        dTotalLineLength = dTotalLineLength + dLineLength + dArcLength + dParabolaLength
                    End If

                    ' get the next entity
                    gFoundTarget = gActiveCAD.NextSelected(lEHnd)

                Next y

                ' convert the units
                If udtGlobal.iUnits = 1 Then
                    ' The total is rounded to 3 places whatever RoundUnits is. No absolute value
                    ' is taken here, unlike the single-object lengths.
                    dTotalLineLength = dTotalLineLength * udtGlobal.dUnits
                End If

                ' display the value
                frmMain.lblCmd.Text = "Length of selected objects = " & (Math.Round(dTotalLineLength, 3))

            ElseIf lSelectCount = 0 Then

                frmMain.lblCmd.Text = ""

            End If

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ' ---------------------------------------------------------------------
    ' Procedure : GetObjectType
    ' Purpose   : Get the type of entity based on its layer value
    ' ---------------------------------------------------------------------
    Friend Function GetObjectType(ByVal lELayer As Long) As String

        ' The layer number alone decides the name. Any layer not listed gives an empty string.
        Select Case lELayer

            Case 1
                GetObjectType = "Cut Line"
            Case 4
                GetObjectType = "Notch"
            Case 15
                GetObjectType = "Text"
            Case 5
                GetObjectType = "Grade Line"
            Case 6
                GetObjectType = "Mirror Line"
            Case 7
                GetObjectType = "Grainline"
            Case 8
                GetObjectType = "Internal Line"
            Case 9
                GetObjectType = "Stripe Line"
            Case 10
                GetObjectType = "Plaid Line"
            Case 11
                GetObjectType = "Cut Out"
            Case 13
                GetObjectType = "Drill Hole"
            Case 14
                GetObjectType = "Sew Line"
            Case 82
                GetObjectType = "Check Notch"
            Case 81
                GetObjectType = "Castle Notch"
            Case 80
                GetObjectType = "T Notch"
            Case 83
                GetObjectType = "U Notch"
            Case 40
                GetObjectType = "Dart Leg"
            Case 49
                GetObjectType = "Fold Line"
            Case Else
                GetObjectType = ""
        End Select

    End Function

    ' ---------------------------------------------------------------------
    ' Procedure : ProcessZoomCommands
    ' Purpose   : Do the correct zoom tool action
    ' ---------------------------------------------------------------------
    Friend Sub ProcessZoomCommands()

        ' process the current zoom tool
        Select Case glCurrZoomTool
            Case 2270
                ' zoom extents
                gActiveCAD.ZoomAllTool()
                ' set the current zoom tool to zero ([used to go back to the previous zoom tool...]no longer using this...
                glCurrZoomTool = 0

                ' clear the command prompt if no user tool is active
                If glCurrUserTool = 0 Then
                    ' protect the command prompt
                    frmMain.lblCmd.Text = ""
                End If
            ' Zoom window leaves glCurrZoomTool set and overwrites the prompt, whereas the other
            ' zoom tools reset to zero.
            Case 2273
                ' call the zoom window
                gActiveCAD.ZoomWindowTool()
                frmMain.lblCmd.Text = My.Resources.str1600
            Case 2271
                ' zoom in
                gActiveCAD.ZoomInTool()
                gActiveCAD.RedrawTool()
                ' set the current zoom tool to zero ([used to go back to the previous zoom tool...]no longer using this...
                glCurrZoomTool = 0

                ' clear the command prompt if no user tool is active
                If glCurrUserTool = 0 Then
                    ' protect the command prompt
                    frmMain.lblCmd.Text = ""
                End If
            Case 2272
                ' zoom out
                gActiveCAD.ZoomOutTool()
                gActiveCAD.RedrawTool()
                ' set the current zoom tool to zero ([used to go back to the previous zoom tool...]no longer using this...
                glCurrZoomTool = 0

                ' clear the command prompt if no user tool is active
                If glCurrUserTool = 0 Then
                    ' protect the command prompt
                    frmMain.lblCmd.Text = ""
                End If
            Case 2274
                ' zoom previous
                gActiveCAD.ZoomPreviousTool()
                gActiveCAD.RedrawTool()
                ' set the current zoom tool to zero ([used to go back to the previous zoom tool...]no longer using this...
                glCurrZoomTool = 0

                ' clear the command prompt if no user tool is active
                If glCurrUserTool = 0 Then
                    ' protect the command prompt
                    frmMain.lblCmd.Text = ""
                End If
            Case 2277
                ' zoom selected
                gActiveCAD.ZoomSelectedTool()
                gActiveCAD.RedrawTool()
                ' set the current zoom tool to zero ([used to go back to the previous zoom tool...]no longer using this...
                glCurrZoomTool = 0

                ' clear the command prompt if no user tool is active
                If glCurrUserTool = 0 Then
                    ' protect the command prompt
                    frmMain.lblCmd.Text = ""
                End If
        End Select

        ' always redraw the screen when a tool is selected...
        gActiveCAD.RedrawTool()

    End Sub

    ' ---------------------------------------------------------------------
    ' Procedure : DeleteInvalidObjects
    ' Purpose   : fix any or all of the following:
    '               length LESS than 0.15
    '               length MORE than 10000
    '               any point, text, symbol or parabola without a valid location
    ' ---------------------------------------------------------------------
    Friend Sub DeleteInvalidObjects()

        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lObjectType As Long = -1
        Dim dEntityLength As Double = 0.0
        Dim i As Integer = 0
        Dim udtPoint As New Point2d

        Try

            'get the first entity and check it's properties
            bReturnVal = gActiveCAD.First(lEHandle)
            ' Clearing the selection first means only the objects flagged in this loop are erased
            ' below. Any selection the user had made would otherwise be erased with them.
            bReturnVal = gActiveCAD.DeSelectAll()

            ' find cases of invalid objects (length less than .15 mm or greater than 10000 mm)
            ' or invalid points...found in the layout
            While bReturnVal
                ' get the Entity Type
                lObjectType = gActiveCAD.GetKind(lEHandle)
                ' look for less than .15mm or greater than 10000mm of line
                Select Case lObjectType
                    Case 1, 3, 8
                        gActiveCAD.EntityLength(lEHandle, dEntityLength)
                        ' Both bounds are exclusive. A length of exactly 0.15 or exactly 10000 is
                        ' kept, while 0.1 or 10000.5 is erased. For kind 3 the length tested is
                        ' the whole circumference.
                        If dEntityLength < 0.15 Or dEntityLength > 10000 Then
                            'select;
                            bReturnVal = gActiveCAD.SetSelected(lEHandle, True)
                            i = i + 1
                        End If
                    Case 2, 7, 14, 102
                        ' get the location of the entity
                        GetPointBP(lEHandle, 0, udtPoint)
                        ' Only X is tested for NaN. An object whose base point has a NaN X is
                        ' treated as having no valid location.
                        If Double.IsNaN(udtPoint.X) = True Then
                            'select;
                            bReturnVal = gActiveCAD.SetSelected(lEHandle, True)
                            i = i + 1
                        End If
                End Select
                bReturnVal = gActiveCAD.Next(lEHandle)
            End While

            ' check to see if anything is selected and then erase them
            If gActiveCAD.IsAnythingSelected Then

                'erase selected
                bReturnVal = gActiveCAD.EraseSelected()

                'purge all erased
                gActiveCAD.PurgeErased()

                ' tell the user...but only if this is called from outside the opening program
                If glCurrUserTool = 1071 Then
                    If bReturnVal Then
                        sMsg = i & " invalid objects erased."
                        iResponse = CustomBox(sMsg, 1)
                    End If
                End If

                'deselect all
                bReturnVal = gActiveCAD.DeSelectAll()

                'redraw screen
                gActiveCAD.RedrawTool()
            Else
                ' tell the user no invalid objects...but only if this is called from outside the opening program
                If glCurrUserTool = 1071 Then
                    sMsg = "No invalid objects were found."
                    iResponse = CustomBox(sMsg, 1)
                End If
            End If

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are logged without a dialog, so a failure here does not interrupt the save
            ' that called it.
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ' ---------------------------------------------------------------------
    ' Procedure : DeleteEmptySymbolDefinitions
    ' Purpose   : fix empty symbols
    ' ---------------------------------------------------------------------
    Friend Sub DeleteEmptySymbolDefinitions()

        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lObjectType As Long = -1
        Dim i As Integer = 0
        Dim udtPoint As New Point2d
        Dim udtEndPoint As New Point2d
        Dim bIsValidSymLayer As Boolean = False

        Try

            'get the first entity and check it's properties
            bReturnVal = gActiveCAD.DeSelectAll()
            bReturnVal = gActiveCAD.First(lEHandle)

            ' find symbols whose extents are empty
            While bReturnVal
                ' get the Entity Type
                lObjectType = gActiveCAD.GetKind(lEHandle)
                Select Case lObjectType
                    Case 14
                        ' get the extents of the entity
                        bIsValidSymLayer = gActiveCAD.GetEntityExtents(lEHandle, udtPoint.X, udtPoint.Y, udtEndPoint.X, udtEndPoint.Y)
                        ' if the extents of the symbol are zero
                        ' then erase it
                        If udtPoint.X = udtEndPoint.X And udtPoint.Y = udtEndPoint.Y Then
                            'select;
                            bReturnVal = gActiveCAD.SetSelected(lEHandle, True)
                            i = i + 1
                        End If
                End Select
                bReturnVal = gActiveCAD.Next(lEHandle)
            End While

            ' check to see if anything is selected and then erase them
            If gActiveCAD.IsAnythingSelected Then
                ' erase the selected objects
                bReturnVal = gActiveCAD.EraseSelected()
                ' tell the user
                If bReturnVal Then
                    ' Unlike the invalid-object clean-up, this message appears whenever something
                    ' was erased, no matter which command called it.
                    sMsg = i & " empty symbols were erased."
                    iResponse = CustomBox(sMsg, 1)
                End If
                ' purge all erased
                gActiveCAD.PurgeErased()
                'deselect all
                bReturnVal = gActiveCAD.DeSelectAll()
            End If

        Catch ex As System.Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

End Module
