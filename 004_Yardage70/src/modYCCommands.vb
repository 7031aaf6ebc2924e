' Runs the drawing commands picked from the toolbar or menu, using the tool id held in
' glCurrUserTool against the shared gActiveCAD drawing object. TrackUndo first saves the drawing
' to a numbered TempUndo .las file in the Undo folder, using giUndoLevel for the number. It then
' passes most tools on to ProcessCommands, which selects the matching file, edit, layout or
' grouping action and sets glCurrUserTool back to 0 for one-shot tools. Undo (tool 2163) steps
' giUndoLevel back and reloads the file saved at that level, so the two methods must agree on file
' names and level numbers. Helper functions check or collect the current selection into
' gTempEHandles, and two cleanup routines erase entities that are too small, too large or have no
' extent.
Option Strict Off
Option Explicit On

Imports System.IO

Module modYCCommands
	''' <summary>
	''' Shared scratch values: each command sets sMsg just before its CustomBox call and stores the
	''' answer in iResponse, so neither value carries meaning from one call to the next.
	''' </summary>
	Private sMsg As String = ""
	Private iResponse As Integer = 0
	Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Holds the path of the latest undo snapshot. It is rebuilt from giUndoLevel before every save
    ''' and load in this module.
    ''' </summary>
    Private sUndoFileName As String = "'"
    '**************************************************************
    ' ACTION : This function tracks the tool number and takes a picture
    '		of the current status of drawing for undo purposes.
    ' PARAMS : none
    ' RETURNS: none
    '**************************************************************
	Friend Sub TrackUndo()
        Try
            ' Do not save undo on the following tools
            If glCurrUserTool = 0 Then Exit Sub
            ' The listed ids skip the snapshot. The first group is the zoom ids that
            ' ProcessZoomCommands handles. Tool 2163 (undo) in particular must not save here,
            ' because it would write a snapshot and raise the very level it is about to step back
            ' from.
            Select Case glCurrUserTool
                Case 2270, 2271, 2272, 2273, 2274, 2277
                    'Do nothing
                Case 2054, 2080, 2086, 2087, 2088, 2161, 2163, 2210
                    'Do nothing
                Case Else
                    'track the undo level
                    sUndoFileName = gsSystemPath & "\Contents\Undo\" & "TempUndo" & CStr(giUndoLevel) & ".las"
                    ' The snapshot is written at the current level before the command runs, so
                    ' TempUndoN holds the drawing as it was before the next change. For example,
                    ' at level 3 the save goes to TempUndo3.las and the level becomes 4; a later
                    ' undo drops back to 3 and reloads TempUndo3.las.
                    bReturnVal = gActiveCAD.SaveLAS(sUndoFileName)
                    ' Levels run up to 25 and then wrap: instead of going past 25, the level
                    ' returns to 0 and KillTempFiles is called, so the history starts over rather
                    ' than rolling. glPrevUndoTool is only written at indexes 1 to 25.
                    If giUndoLevel < 25 Then
                        giUndoLevel = giUndoLevel + 1
                        glPrevUndoTool(giUndoLevel) = glCurrUserTool
                    ElseIf giUndoLevel = 25 Then
                        giUndoLevel = 0
                        KillTempFiles()
                    End If
            End Select
            ' The tool id is copied before the 2139 case or ProcessCommands can set glCurrUserTool
            ' back to 0.
            glPrevUserTool = glCurrUserTool
            'save the tools that are not undo able
            Select Case glCurrUserTool
                ' Only tool 2139 is cleared without being run. Every other id, the skipped zoom
                ' ids included, goes to ProcessCommands; for an id it has no case for,
                ' ProcessCommands only does its final redraw.
                Case 2139
                    glCurrUserTool = 0
                Case Else
                    ProcessCommands()
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    '**************************************************************
    ' ACTION : This function handles the processing of the loaded tool
    'commands.
    ' PARAMS : none
    ' RETURNS: none
    '**************************************************************
    Friend Sub ProcessCommands()
        Dim bAddCommand As Boolean = True
        Dim bSuccess As Boolean = False
        Dim sStyleID As String = ""
        Dim bPointFound As Boolean = True

        Try

            'Need to deactivate any active commands or results will be unpredictable.
            gActiveCAD.ClearCommand()

            ' Tools that finish at once set glCurrUserTool to 0. Others, such as 2241 text
            ' placement, leave it set so that CADMouseDown can still tell which tool is active on
            ' the next click.
            Select Case glCurrUserTool

                Case 2030

                    CurrentLength()

                Case 2034

                    ' Shows or hides construction points and handle points together: if
                    ' construction points are off, both are turned on; otherwise both are turned
                    ' off.
                    bPointFound = gActiveCAD.GetConstructionPoint()
                    If bPointFound = False Then
                        gActiveCAD.SetConstructionPoint(True)
                        gActiveCAD.SetHandlePoint(True)
                    Else
                        gActiveCAD.SetConstructionPoint(False)
                        gActiveCAD.SetHandlePoint(False)
                    End If

                    gActiveCAD.RedrawTool()

                    glCurrUserTool = 0

                Case 2005

                    gActiveCAD.AutoPanTool()

                Case 2070

                    gActiveCAD.EraseTool()

                    gActiveCAD.RedrawTool()

                    glCurrUserTool = 0

                Case 2241

                    sMsg = "Click to place the text insertion point"
                    iResponse = CustomBox(sMsg, Constants.MsgBoxOk)

                    ' Setting the click count to 0 lets CADMouseDown accept exactly one placement
                    ' click for this text tool.
                    glClickCount = 0
                    gActiveCAD.UserTool(1)         ' cameo user tool for truetype text
                    glToolID = gActiveCAD.GetCurrentToolId()

                Case 2054

                    ' A new drawing is offered only when the current one has content. On Yes the
                    ' entities are cleared, the length, width and spread labels are hidden, and
                    ' erased entities and unused symbols are purged, so nothing from the old
                    ' layout carries over.
                    If gActiveCAD.IsDrawingEmpty() = False Then
                        sMsg = My.Resources.Resources.str1000
                        iResponse = CustomBox(sMsg, Constants.MsgBoxYesNo)
                        If iResponse = Constants.MsgYes Then

                            ' this code allows the user to clear the entire drawing so that nothing remains on
                            ' the layout screen that could carry over to the next drawing
                            iResetFlag = 1
                            gActiveCAD.ClearDrawing()
                            gActiveCAD.RedrawTool()

                            ' 4/30/2008 - Added code to make sure the layout label is reset
                            ' Else the old pattern length & spreadType will carry over to the new layout.

                            frmYardageMain.lblCurrLengthIns.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                            frmYardageMain.lblCurrWidth.Visibility = DevExpress.XtraBars.BarItemVisibility.Never
                            frmYardageMain.lblSpreadType.Visibility = DevExpress.XtraBars.BarItemVisibility.Never

                            gActiveCAD.SetConstructionPoint(True)

                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()

                            udtLayout.FWidth = 0
                            udtLayout.FLength = 0
                            udtLayout.TopSelvage = 0
                            udtLayout.BottomSelvage = 0
                            ' SpreadType -1 matches neither spreadFlat (0) nor spreadFolded (1),
                            ' so the spread counts as unset until a new layout is defined.
                            udtLayout.SpreadType = -1
                            ' reset the drawing name
                            frmYardageMain.sbDrawingName.Caption = "Drawing Name: Drawing 1"
                            gsDrawingName = ""
                            gbDrawingHasChanged = False
                            ' reset the bLayoutSet status
                            gbStyleSaved = True
                            gbLayoutSet = False

                        End If
                    End If
                        ' ------ FILE ------
                Case 2086
                    Call OpenDrawing()
                Case 2084
                    frmOpen.ShowDialog()
                Case 2088
                    ' A False value means evaluation mode: saving is refused with a message, and
                    ' Exit Sub skips the final redraw.
                    Select Case gbRetailMode
                        Case False
                            sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                            iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                            Exit Sub
                        Case True
                            ' Erased entities and unused symbol definitions are purged before
                            ' saving, so they are not written into the file.
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            If gActiveCAD.IsDrawingEmpty() = False Then
                                ' A drawing with no name yet ("Drawing 1", Nothing or empty) goes
                                ' to the save dialog. If a layout is set, CurrentLength and
                                ' AddText run first and the view zooms to show everything.
                                If gsDrawingName = "Drawing 1" Or gsDrawingName Is Nothing Or gsDrawingName = "" Then
                                    If gbLayoutSet Then
                                        CurrentLength()
                                        AddText()
                                        gActiveCAD.ZoomAllTool()
                                    End If
                                    frmSaveLayout.ShowDialog()
                                Else
                                    Dim sExtension As String = ""
                                    sExtension = GetFileExtension(gsDrawingName)
                                    ' A named drawing without the .lyt extension is saved through
                                    ' the dialog. glCurrUserTool is changed to 2080 (the same id
                                    ' as the save-as case) before the dialog opens. Only an
                                    ' existing .lyt drawing is written straight to CurrPath plus
                                    ' its name.
                                    If sExtension <> ".lyt" Then
                                        If gbLayoutSet Then
                                            CurrentLength()
                                            AddText()
                                            gActiveCAD.ZoomAllTool()
                                        End If
                                        glCurrUserTool = 2080
                                        frmSaveLayout.ShowDialog()
                                    Else
                                        bSuccess = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
                                        ' After a direct save the undo level returns to 0, so undo
                                        ' (2163, which needs a level above 0) cannot step back
                                        ' past the saved state.
                                        giUndoLevel = 0
                                        KillTempFiles()
                                        ' Layout details are offered only when the fabric width is
                                        ' positive. A new drawing (2054) resets the width to 0.
                                        If udtLayout.FWidth > 0 Then
                                            sMsg = "Add yardage details to a style record?"
                                            iResponse = CustomBox(sMsg, Constants.MsgBoxYesNo)
                                            If iResponse = Constants.MsgYes Then frmLayoutDetails.ShowDialog()
                                        End If
                                    End If
                                End If
                            End If
                    End Select
                Case 2080
                    Select Case gbRetailMode
                        Case False
                            sMsg = "This program is running in evaluation mode.  Saving patterns has been disabled."
                            iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                            Exit Sub
                        Case True
                            If gbLayoutSet Then
                                CurrentLength()
                                AddText()
                                gActiveCAD.ZoomAllTool()
                            End If
                            frmSaveLayout.ShowDialog()
                    End Select
                Case 2087
                    If gbRetailMode Then
                        Call PrintCurrentDrawing()
                    Else
                        sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                        iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                        Exit Sub
                    End If
                Case 2090
                    Call ExitYardageCalculator()
                Case 2163
                    ' At level 0 undo does nothing. Otherwise the level drops by one, the drawing
                    ' is cleared and TempUndo<level>.las is loaded. For example, level 2 becomes 1
                    ' and TempUndo1.las is loaded. If that file does not exist, the drawing is
                    ' left empty.
                    If giUndoLevel > 0 Then
                        'reduce the undo level
                        giUndoLevel = giUndoLevel - 1
                        gActiveCAD.ClearDrawing()
                        gActiveCAD.PurgeErased()
                        gActiveCAD.UnloadUnusedSymbolDefinitions()

                        'clear the drawing area and load the new length
                        sUndoFileName = gsSystemPath & "\Contents\Undo\" & "TempUndo" & CStr(giUndoLevel) & ".las"
                        If File.Exists(sUndoFileName) Then
                            bSuccess = gActiveCAD.LoadLAS(sUndoFileName)
                            gActiveCAD.DeSelectAll()
                            gActiveCAD.ZoomPreviousTool()
                        End If
                    End If
                    glCurrUserTool = 0
                Case 2210
                    bSuccess = gActiveCAD.SelectAll()

                    'Need to redraw to show highlighting.
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0

                ' Reads the RGB colour of the first selected entity and sets a selection filter on
                ' that colour, with -1 in the other filter fields. SelectAll then picks only the
                ' matching entities. The filter is switched off again afterwards so later
                ' SelectAll calls are not filtered.
                Case 1069
                    ' Everything of the first selected object's colour is selected.
                    Dim lHandle, lRed, lGreen, lBlue As Long
                    bSuccess = gActiveCAD.FirstSelected(lHandle)
                    gActiveCAD.GetColorRGB(lHandle, lRed, lGreen, lBlue)
                    bSuccess = gActiveCAD.SetSelectionFilterByRGB(-1, -1, lRed, lGreen, lBlue, -1, -1)
                    gActiveCAD.SetSelectionFilterActive(True)
                    gActiveCAD.SelectAll()
                    gActiveCAD.RedrawTool()
                    gActiveCAD.SetSelectionFilterActive(False)
                    glCurrUserTool = 0

                Case 1082
                    ' The stripe layer (41) is unlocked only while stripes are added or removed
                    ' and is locked again at the end. Stripes are erased only if the layer has
                    ' data, and drawn, after the stripe dialog, only if the layer is empty.
                    Call gActiveCAD.SetLayerLock(Constants.lyStripes, False)
                    Select Case gbShowStripePlaid
                        Case False
                            If gActiveCAD.GetLayerHasData(Constants.lyStripes) Then
                                EraseStripePlaid()
                                gActiveCAD.RedrawTool()
                            End If
                        Case True
                            If gActiveCAD.GetLayerHasData(Constants.lyStripes) = False Then
                                frmSelectStripe.ShowDialog()

                                ShowStripePlaidOnLayout()
                                gActiveCAD.RedrawTool()
                            End If
                    End Select
                    Call gActiveCAD.SetLayerLock(Constants.lyStripes, True)

                Case 2035
                    ' Copy, flip and rotate need a layout and a selection. With nothing selected,
                    ' CheckForSelected returns False without a message for 2035; for 2083, 2089
                    ' and 2194 it shows a prompt and sets the tool back to 0.
                    If gbLayoutSet And CheckForSelected() Then
                        CopyPattern()
                    End If

                Case 2083
                    If gbLayoutSet And CheckForSelected() Then
                        FlipHorizontal()
                    End If

                Case 2089
                    If gbLayoutSet And CheckForSelected() Then
                        FlipVertical()
                    End If

                Case 2194
                    If gbLayoutSet And CheckForSelected() Then
                        ' Each use of tool 2194 rotates the selection by a further 45.
                        RotatePattern(45)
                    End If

                Case 2191
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0

                Case 2100
                    ' Pieces are grouped only when CheckForGrouping reports that none are grouped
                    ' yet; otherwise the user is told and nothing changes.
                    If CheckForGrouping() = False Then
                        CreateLayoutBlocks()
                    Else
                        sMsg = "Pattern piece is already grouped."
                        iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                    End If

                Case 2101
                    If CheckForSelected() = True Then
                        ' Ungrouping is run only after the user confirms it. The explode is
                        ' followed by the same purge of erased entities and unused symbol
                        ' definitions that saving uses.
                        sMsg = "This command cannot be undone. Ungroup selected pattern(s)?"
                        iResponse = CustomBox(sMsg, Constants.MsgBoxYesNo)
                        Select Case iResponse
                            Case Constants.MsgYes
                                gActiveCAD.ExplodeTool()
                                gActiveCAD.PurgeErased()
                                gActiveCAD.UnloadUnusedSymbolDefinitions()

                                gActiveCAD.RedrawTool()
                        End Select
                    End If
                Case 2161
                    frmObjectInfo.ShowDialog()
            End Select

            ' Every case that does not Exit Sub ends with a redraw; the evaluation-mode refusals
            ' skip it.
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors here are passed to GeneralErrorNoDialog rather than GeneralError, which
            ' TrackUndo uses.
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    '**************************************************************
    ' ACTION : This function handles the mouse down command for
    '		different tools in the system.
    ' PARAMS : x - the design space x-coordinate
    '		   y - the design space y-coordinat
    ' RETURNS: none
    '**************************************************************
	Friend Sub CADMouseDown(ByVal X As Double, ByVal Y As Double)
		
		' Only tool 2241 reacts to the mouse. The first click after ProcessCommands set
		' glClickCount to 0 stores the point in gdpP0 and opens the text editor. glClickCount then
		' becomes 1, so further clicks are ignored until the tool is started again.
		Select Case glCurrUserTool
			
            Case 2241
                If (glClickCount = 0) Then
                    gdpP0.X = X
                    gdpP0.Y = Y
                    frmTextEditor.ShowDialog()
                    glClickCount = 1
                End If
                Return

		End Select
    End Sub


    ''' <summary>
    ''' Returns False when nothing is selected. For tools 2032, 2035 and 2161 it does so silently;
    ''' for any other tool it shows a prompt and sets glCurrUserTool to 0. When something is
    ''' selected, only tool 2219 has a further check: it needs two or more entities, so a single
    ''' selection gives a message and False. Every other case returns True.
    ''' </summary>
    Friend Function CheckForSelected() As Boolean
        Dim bReturn As Boolean = True
        Dim lSelCnt As Long

        'Check to see if anything is selected
        If gActiveCAD.IsAnythingSelected() = False Then
            Select Case glCurrUserTool
                Case 2032, 2035, 2161
                    bReturn = False
                Case Else
                    bReturn = False
                    sMsg = "Please select object(s) first and then choose the tool."
                    iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                    glCurrUserTool = 0
                    Return bReturn
            End Select
        Else
            Select Case glCurrUserTool
                Case 2219
                    lSelCnt = gActiveCAD.GetSelectionCount()
                    If lSelCnt < 2 Then
                        sMsg = "Please select two or more adjoining objects."
                        iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                        bReturn = False
                        Return bReturn
                    End If
            End Select
        End If
        Return bReturn
    End Function
	
	''' <summary>
	''' Counts the selected entities of kind 7 (objText). With none, it returns False and an empty
	''' string. With exactly one, it returns True and passes back that text's string, its base point
	''' in gdpP0 and its handle in glEHandle0. With two or more, it returns True with an empty
	''' string, so the caller can tell a single-text edit from a multiple one.
	''' </summary>
	Friend Function CheckForSelectedText(ByRef sTextToChange As String) As Boolean
		Dim bReturn As Boolean
		Dim lType As Long
		Dim bValid As Boolean
		Dim lSelCnt As Long
		Dim lEHandle As Long
		
		CheckForSelectedText = False
		bReturn = False
		lSelCnt = 0
		
		'Check to see if anything is selected
        If gActiveCAD.IsAnythingSelected() Then
            bValid = gActiveCAD.First(lEHandle)
            bValid = gActiveCAD.FirstSelected(lEHandle)

            While bValid = True
                lType = gActiveCAD.GetKind(lEHandle)
                If lType = 7 Then
                    lSelCnt = lSelCnt + 1
                End If
                bValid = gActiveCAD.NextSelected(lEHandle)
            End While

            If lSelCnt = 0 Then
                CheckForSelectedText = False
                sTextToChange = ""
            ElseIf lSelCnt = 1 Then
                ' Second pass over the selection; it stops at the first text entity, which is the
                ' only one because the count was 1.
                bValid = gActiveCAD.FirstSelected(lEHandle)
                While bValid = True
                    lType = gActiveCAD.GetKind(lEHandle)
                    If lType = 7 Then 'Is a text object
                        sTextToChange = gActiveCAD.GetTextString(lEHandle)
                        GetPointBP(lEHandle, 0, gdpP0)
                        glEHandle0 = lEHandle
                        Exit While
                    End If
                    bValid = gActiveCAD.NextSelected(lEHandle)
                End While
                CheckForSelectedText = True
            ElseIf lSelCnt > 0 Then
                CheckForSelectedText = True
                sTextToChange = ""
            End If
        End If
	End Function
	
	''' <summary>
	''' Copies the handles of the selected entities, in selection order, into gTempEHandles, sets
	''' giEntityCount and returns the count. The ReDim gives lSelCnt+1 slots, and only slots 0 to
	''' lSelCnt-1 are filled; for example, with 3 selected, slots 0 to 2 are filled and slot 3 is
	''' left empty. With nothing selected the loop does not run and 0 is returned.
	''' </summary>
	Friend Function GetCounter() As Integer
		Dim lEHandle As Long
		Dim lSelCnt As Long
		Dim bValid As Boolean
		Dim lCntr As Long
		
		lEHandle = - 1
		lSelCnt = 0
		bValid = False
		lCntr = - 1
		
		lSelCnt = 0
		GetCounter = 0

        Try
            lSelCnt = gActiveCAD.GetSelectionCount
            ReDim gTempEHandles(lSelCnt)

            If gActiveCAD.FirstSelected(lEHandle) Then
                For lCntr = 0 To lSelCnt - 1
                    bValid = gActiveCAD.GetCurrentEntity(gTempEHandles(lCntr))
                    bValid = gActiveCAD.NextSelected(lEHandle)
                Next lCntr
            End If
            giEntityCount = lSelCnt
            GetCounter = lSelCnt

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, excep)
        End Try
	End Function
	
	''' <summary>
	''' Works like GetCounter, but the handle order comes from SortSelected, which also passes back
	''' the number of entries through lCntr. If an exception is raised, it is shown in a plain OK
	''' box (type 1, MsgBoxOk) and 0 is returned.
	''' </summary>
	Friend Function GetSortedEntityCounter() As Integer
		Dim lEHandle As Long
		Dim lSelCnt As Long
		Dim lCntr As Long
        Dim TempList As ArrayList
		
		lEHandle = 0
		lSelCnt = 0
		lCntr = 0
		GetSortedEntityCounter = 0
		
        Try

            lSelCnt = gActiveCAD.GetSelectionCount

            ReDim gTempEHandles(lSelCnt)
            TempList = gActiveCAD.SortSelected(lCntr)
            If lCntr > 0 Then
                ' The loop reuses lCntr as its own counter. The upper bound is read once at the
                ' start, and after the last Next lCntr equals the count. For example, SortSelected
                ' reports 4, the loop copies entries 0 to 3, and lCntr ends at 4, which then
                ' becomes giEntityCount.
                For lCntr = 0 To lCntr - 1
                    gTempEHandles(lCntr) = TempList(lCntr)
                Next
            End If

            giEntityCount = lCntr
            GetSortedEntityCounter = lCntr

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim iResult As Integer = CustomBox(sProcName + " " + excep.Message, 1)
        End Try

    End Function
	
	''' <summary>
	''' Runs the zoom id held in glCurrZoomTool, which is kept apart from glCurrUserTool; TrackUndo
	''' skips these same ids. It always redraws and sets the zoom tool back to 0, so an unknown id
	''' only causes a redraw.
	''' </summary>
	Friend Sub ProcessZoomCommands()
		
		Select Case glCurrZoomTool
			
            Case 2270
                gActiveCAD.ZoomAllTool()
            Case 2272
                gActiveCAD.ZoomOutTool()
            Case 2271
                gActiveCAD.ZoomInTool()
            Case 2273
                gActiveCAD.ZoomWindowTool()
            Case 2277
                gActiveCAD.ZoomSelectedTool()
            Case 2274
                gActiveCAD.ZoomPreviousTool()
        End Select
        gActiveCAD.RedrawTool()
        glCurrZoomTool = 0
    End Sub
    '**************************************************************
    ' ACTION : This function loops through all of the entities in the
    '		drawing and erases invalid entities.
    ' PARAMS : none
    ' RETURNS: none
    ' NOTES  : An entity is not valid if the extents of the object are
    '		less than 1/16 inch.
    '**************************************************************
    Friend Sub DeleteInvalidObjects()
        Dim bResult As Boolean = False
        Dim lEHandle As Long = -1
        Dim lType As Long = -1
        Dim lLength As Double = 0
        Dim lCntr As Integer = 0
        Dim dp As New Point2d

        'Loop through the entities and check the extents
        Try
            ' Clearing the selection first means that only the invalid entities found below end up
            ' selected and erased.
            bResult = gActiveCAD.DeSelectAll()
            bResult = gActiveCAD.First(lEHandle)

            While (bResult = True)
                lType = gActiveCAD.GetKind(lEHandle)
                Select Case lType
                    ' Kinds 1, 3 and 8 match objLines, objCircles and objArcs. They count as
                    ' invalid when their length is below 0.15 or above 10000 drawing units; for
                    ' example, a 0.1 line is erased and a 0.2 line is kept.
                    Case 1, 3, 8 'Line, Circle, Arc
                        gActiveCAD.EntityLength(lEHandle, lLength)
                        If lLength < 0.15 Or lLength > 10000 Then
                            bResult = gActiveCAD.SetSelected(lEHandle, True)
                            lCntr = lCntr + 1
                        End If
                    ' These kinds match objPoints, objText, objSymbols and objParabola. Each
                    ' counts as invalid when the X of its base point comes back as NaN.
                    Case 2, 7, 14, 102 'Point, Text, Symbol (Stripes, Plaid)
                        GetPointBP(lEHandle, 0, dp)
                        If Double.IsNaN(dp.X) Then
                            bResult = gActiveCAD.SetSelected(lEHandle, True)
                            lCntr = lCntr + 1
                        End If
                End Select
                bResult = gActiveCAD.Next(lEHandle)
            End While

            ' The result messages appear only when tool 1071 is active. Called with any other
            ' tool, the cleanup runs without a dialog.
            If gActiveCAD.IsAnythingSelected Then
                bResult = gActiveCAD.EraseSelected
                gActiveCAD.PurgeErased()
                If glCurrUserTool = 1071 Then
                    If bResult = True Then
                        sMsg = CStr(lCntr) + " invalid objects erased."
                        iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                    End If
                End If
                bResult = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
            Else
                If glCurrUserTool = 1071 Then
                    sMsg = "No invalid objects were found."
                    iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                End If
            End If

        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, excep)
        End Try
    End Sub
    '**************************************************************
    ' ACTION : This function deletes all empty symbol definitions
    '		found with entity count 0.
    ' PARAMS : none
    ' RETURNS: none
    '**************************************************************
    Friend Sub DeleteEmptySymbolDefinitions()
        Dim bValid As Boolean
        Dim lEHandle As Long
        Dim lType As Long
        Dim lCntr2 As Integer = 0
        Dim lSelCnt As Long
        Dim p1 As New Point2d
        Dim p2 As New Point2d
        Dim lRetSym As Long
        Dim bRetSym As Boolean = False
        Dim lRowHeight As Long = 1
        Dim bExtents As Boolean = False

        Try
            bValid = gActiveCAD.DeSelectAll()
            bValid = gActiveCAD.First(lEHandle)
            While bValid = True
                lType = gActiveCAD.GetKind(lEHandle)
                ' Kind 14 (objSymbols) entities whose extent corners are the same point, minimum
                ' equal to maximum, have no area and are counted as empty.
                If lType = 14 Then
                    'get the extents.
                    bExtents = gActiveCAD.GetEntityExtents(lEHandle, p1.X, p1.Y, p2.X, p2.Y)
					
                    'If the extents are the same the symbol is empty.
                    If (p1.X = p2.X) And (p1.Y = p2.Y) Then
                        bValid = gActiveCAD.SetSelected(lEHandle, True)
                        lCntr2 = lCntr2 + 1
                    End If
                End If
				
                bValid = gActiveCAD.Next(lEHandle)
            End While
			
            If gActiveCAD.IsAnythingSelected = True Then
                bValid = gActiveCAD.EraseSelected
                gActiveCAD.PurgeErased()
                bValid = gActiveCAD.DeSelectAll()

                ' The count is reported whenever the final deselect succeeds, whatever tool is
                ' active, unlike the tool-1071-only message in DeleteInvalidObjects.
                If bValid Then
                    sMsg = CStr(lCntr2) + " empty symbols were erased."
                    iResponse = CustomBox(sMsg, Constants.MsgBoxOk)
                End If
            End If
 
        Catch excep As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, excep)
        End Try
    End Sub

End Module
