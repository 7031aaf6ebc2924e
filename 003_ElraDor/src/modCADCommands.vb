''' <summary>
''' Maps the currently chosen user tool to CAD engine calls and drives the tools that need several
''' mouse clicks. ProcessCommands runs once when a tool is chosen: it clears the pending command,
''' records glCurrUserTool as the previous tool, then either starts an engine tool or performs a
''' one-shot action, sets a prompt in frmFullScreen.lblCmd, and redraws. One-shot actions set
''' glCurrUserTool back to NO_Tool, while align and text keep it set so CADMouseDown can collect
''' their clicks. glClickCount is the step counter shared by both, reset to 0 whenever such a tool
''' starts. FlipVertical and FlipHorizontal mirror the selection about a line through the centre of
''' the selection's zoom extents.
''' </summary>
Module modCADCommands
    Dim ReturnVal As Boolean = False
    Dim sMsg As String = ""
    ''' <summary>
    ''' Number of clicks collected so far by the active multi-click tool; 0 means it waits for its
    ''' first click.
    ''' </summary>
    Friend glClickCount As Integer = 0


    Friend Sub ProcessCommands()
        Try
            ' Drops any unfinished engine command so the new tool does not start on top of it.
            CADAll.ClearCommand()
            ' Saved before the Select, because several cases overwrite glCurrUserTool with
            ' NO_Tool.
            glPrevUserTool = glCurrUserTool
            Select Case glCurrUserTool
                Case uiAlign
                    ' Align needs a selection; without one nothing starts, but glCurrUserTool
                    ' stays uiAlign, so CADMouseDown still counts clicks.
                    If CADAll.IsAnythingSelected() Then
                        glClickCount = 0
                        gActiveCAD.UserTool(USERTOOL_AlignObjects)
                        ' glToolID keeps the id of the engine tool just started.
                        glToolID = gActiveCAD.GetCurrentToolId()
                        sMsg = "Align (AL): Click or snap to the first point on the selected object(s)."
                        frmFullScreen.lblCmd.Text = sMsg
                    End If
                Case uiAutoRefObj
                    GroupPatterns()
                Case uiArc
                    sMsg = "Draw Arc: Click or snap to set the first point.  Click or snap to set the second point.  Click or snap to set the third point."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.ArcTool()
                Case uiAutoSave
                    frmOpen.ShowDialog()
                Case uiConstPoints
                    ' Toggle: the current construction point state decides the new one, and handle
                    ' points follow it; e.g. when construction points are off, both are switched
                    ' on.
                    gbConstPoints = CADAll.GetConstructionPoint()
                    If gbConstPoints = False Then
                        CADAll.SetConstructionPoint(True)
                        CADAll.SetHandlePoint(True)
                    Else
                        CADAll.SetConstructionPoint(False)
                        CADAll.SetHandlePoint(False)
                    End If
                    CADAll.RedrawTool()
                    ' One-shot actions clear the tool so later clicks in CADMouseDown match no
                    ' case.
                    glCurrUserTool = NO_Tool
                Case uiDelete
                    CADAll.EraseTool()
                    CADAll.RedrawTool()
                    glCurrUserTool = NO_Tool
                Case uiDeSelect
                    ReturnVal = CADAll.DeSelectAll()
                    CADAll.RedrawTool()
                    glCurrUserTool = NO_Tool
                Case uiExplode
                    CADAll.ExplodeTool()
                    ' Exploding can leave symbol definitions without any reference, so they are
                    ' unloaded right after.
                    CADAll.UnloadUnusedSymbolDefinitions()
                    glCurrUserTool = NO_Tool
                Case uiFlipHorizontal
                    frmFullScreen.lblCmd.Text = ""
                    If CADAll.IsAnythingSelected() Then
                        FlipHorizontal()
                    End If
                Case uiFlipVertical
                    frmFullScreen.lblCmd.Text = ""
                    If CADAll.IsAnythingSelected() Then
                        FlipVertical()
                    End If
                Case uiLine
                    sMsg = "Draw Line: Click or snap to set the first point.  Click or snap to set the second point."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.LineTool()
                Case 2110
                    sMsg = "Intersect: Click on the object to lengthen or shorten.  Click on the object to which to lengthen or shorten."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.TrimTool()
                Case uiMeasureLength
                    If CADAll.IsAnythingSelected() Then
                        GetSelectedLengths()
                    Else
                        sMsg = "Measure: Please select objects to measure. Hold the Shift key down to select multiple objects."
                        frmFullScreen.lblCmd.Text = sMsg
                    End If
                Case uiMagnifyIn
                    CADAll.ZoomInTool()
                Case uiMagnifyOut
                    CADAll.ZoomOutTool()
                Case uiMagnifyAll
                    CADAll.ZoomAllTool()
                Case uiMagnifyWindow
                    CADAll.ZoomWindowTool()

                Case uiMeasureAngle
                    ReturnVal = CADAll.DeSelectAll()
                    CADAll.MeasureAngleTool()
                    glToolID = CADAll.GetCurrentToolId()
                    frmFullScreen.lblCmd.Text = "Measure Angle: SNAP to vertex or dart point.  Snap to first end point.  Snap to second end point."
                Case uiMovePoint
                    sMsg = "Move Point: Snap to the point to move.  Click or snap to move the selected point."
                    frmFullScreen.lblCmd.Text = sMsg
                    CADAll.DeSelectAll()
                    CADAll.MovePointTool()

                Case uiText
                    ' Reset so that the next click in CADMouseDown is taken as the text location.
                    glClickCount = 0
                    gActiveCAD.UserTool(TEXT_Tool)
                    glToolID = gActiveCAD.GetCurrentToolId()

                    frmFullScreen.lblCmd.Text = "Click to place location for text"

                Case uiMeasureDistance
                    glEHandle0 = 0
                    gActiveCAD.MeasureDistanceTool()
                    glToolID = gActiveCAD.GetCurrentToolId()
                Case uiSnapObject
                    CADAll.SnapObjectTool()
                Case uiSnapMidPoint
                    CADAll.SnapMidPointTool()
                Case uiRedraw
                    CADAll.RedrawTool()
            End Select
            ' Runs after every case, including unmatched tool values, so the screen always
            ' reflects the command just handled.
            CADAll.RedrawTool()
        Catch ex As Exception
            ' The method name goes to GeneralError, which shows a dialog and appends the report to
            ' error.txt.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Sub FlipVertical()

        Try
            Dim dpP0, dpP1 As Point2d
            Dim dpLP0, dpLP1 As Point2d
            Dim bMirrored As Boolean
            ' The control is hidden while it zooms to the selection to find the centre, then shown
            ' and zoomed to all after mirroring.
            CADAll.Visible = False
            With CADAll
                .ZoomSelectedTool()
                ' After ZoomSelectedTool, the view corners returned here frame the selection.
                GetCurrentZoomBP(dpP0, dpP1)
                ' Midpoint of the view corners; e.g. corners (0,0) and (10,4) give a centre of
                ' (5,2).
                dpLP0.X = dpP0.X + (dpP1.X - dpP0.X) / 2
                dpLP0.Y = dpP0.Y + (dpP1.Y - dpP0.Y) / 2
                ' The second point one unit above the centre makes a vertical mirror line, e.g.
                ' (5,2) to (5,3).
                dpLP1.X = dpLP0.X
                dpLP1.Y = dpLP0.Y + 1
                bMirrored = .MirrorSelected(dpLP0.X, dpLP0.Y, dpLP1.X, dpLP1.Y, False)
            End With

            CADAll.Visible = True
            CADAll.ZoomAllTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub FlipHorizontal()

        Try
            Dim dpP0, dpP1 As Point2d
            Dim dpLP0, dpLP1 As Point2d
            Dim bMirrored As Boolean
            CADAll.Visible = False
            With CADAll
                .ZoomSelectedTool()
                GetCurrentZoomBP(dpP0, dpP1)
                dpLP0.X = dpP0.X + (dpP1.X - dpP0.X) / 2
                dpLP0.Y = dpP0.Y + (dpP1.Y - dpP0.Y) / 2
                ' The second point one unit to the right makes a horizontal mirror line, e.g.
                ' (5,2) to (6,2).
                dpLP1.X = dpLP0.X + 1
                dpLP1.Y = dpLP0.Y
                bMirrored = .MirrorSelected(dpLP0.X, dpLP0.Y, dpLP1.X, dpLP1.Y, False)
            End With

            CADAll.Visible = True
            CADAll.ZoomAllTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Turns the selection into a symbol under a fresh unique name. Whatever the outcome, it ends
    ''' by deselecting everything, clearing and aborting the engine tool and setting glCurrUserTool
    ''' to NO_Tool; failure additionally shows a message.
    ''' </summary>
    Friend Sub GroupPatterns()

        Dim bGood As Boolean
        Dim sSymName As String
        Dim iRes As Integer
        Dim sMessage As String
        With CADAll
            sSymName = .GetNewUniqueSymbolName()
            ' With nothing selected, no symbol is created, but the cleanup below still runs.
            If .IsAnythingSelected() Then
                bGood = .SymbolCreateAutoRefPoint(sSymName)
                If bGood = False Then
                    sMessage = "Objects were not grouped.  Please try again."
                    iRes = CustomBox(sMessage, 1)
                    glCurrUserTool = NO_Tool
                Else
                    .RedrawTool()
                End If

            End If
            bGood = .DeSelectAll()
            .ClearCommand()

            .AbortTool()
            glCurrUserTool = NO_Tool
        End With
    End Sub

    ''' <summary>
    ''' Receives each click's coordinates and advances the multi-click tool named by glCurrUserTool,
    ''' using glClickCount to know which step it is on.
    ''' </summary>
    Friend Sub CADMouseDown(X As Double, Y As Double)
        Dim pnt As Point
        With pnt
            .X = 4
            .Y = 4
        End With
        With gActiveCAD
            Select Case glCurrUserTool
                Case uiAlign
                    ' Align takes four clicks: two source points on the selection (gdpP0, gdpP1),
                    ' then two target points (gdpP2, gdpP3). The fourth click runs AlignSelectedBP
                    ' and zooms to all. A fifth click only resets the counter and glToolID.
                    If glClickCount = 0 Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        glClickCount = 1
                        frmFullScreen.lblCmd.Text = "Align (AL): Click or snap to the second point on the selected object(s)."
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X
                        gdpP1.Y = Y
                        glClickCount = 2
                        frmFullScreen.lblCmd.Text = "Align  (AL): Click or snap to the first point on the target object."
                    ElseIf glClickCount = 2 Then
                        gdpP2.X = X
                        gdpP2.Y = Y
                        glClickCount = 3
                        frmFullScreen.lblCmd.Text = "Align  (AL): Click or snap to the second point on the target object."
                    ElseIf glClickCount = 3 Then
                        gdpP3.X = X
                        gdpP3.Y = Y
                        glClickCount = 4
                        AlignSelectedBP(gdpP0, gdpP1, gdpP2, gdpP3)
                        gActiveCAD.ZoomAllTool()
                        gActiveCAD.RedrawTool()
                    ElseIf glClickCount = 4 Then
                        glClickCount = 0
                        glToolID = NO_Tool

                    End If
                Case uiText

                    ' Only the first click counts: it stores the text location in gdpP0 and opens
                    ' the text editor. Further clicks are ignored until ProcessCommands resets the
                    ' counter.
                    If (glClickCount = 0) Then
                        gdpP0.X = X
                        gdpP0.Y = Y
                        frmTextEditor.Show()
                        glClickCount = 1
                        frmFullScreen.lblCmd.Text = ""
                    End If
            End Select
        End With

    End Sub

End Module
