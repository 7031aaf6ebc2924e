''' <summary>
''' Full-screen pattern editing window built around the CADAll drawing control. On load it sets a
''' shared text height on every component canvas, clears the per-component file flags, builds the
''' pattern files and opens the style, then explodes and purges the whole drawing. Most toolbar
''' buttons and control events set glCurrUserTool to a numeric command ID and call ProcessCommands;
''' ToolComplete resets that ID to 0, and the space bar replays glPrevUserTool. lblCmd serves as
''' both the command line and the status display: it shows typed input, measurements and selection
''' lengths, and Enter can read it back as a direct distance. Done restores the saved component flag
''' and returns to the form that was shown before.
''' </summary>
Public Class frmFullScreen
    Dim gsCmdLine As String
    ''' <summary>
    ''' Cleared by most drawing buttons and set back to True whenever any tool completes; nothing
    ''' else in this class reads it.
    ''' </summary>
    Dim bMeasureFlag As Boolean = True
    ''' <summary>
    ''' Shared result holder for control calls; GetSelectedLengths and btnColorSelect_Click declare
    ''' local variables of the same name that hide it.
    ''' </summary>
    Dim ReturnVal As Boolean = False
    Dim sMsg As String = ""
    Dim iResponse As Integer = 0
    Dim bConstPt As Boolean = False
    Dim bIsLoading As Boolean = False
    ''' <summary>
    ''' Running sum of all segments in one measure-distance command, kept in display units; only the
    ''' MS button sets it back to zero.
    ''' </summary>
    Dim TotalDist As Double = 0
    ''' <summary>
    ''' When True, the next Enter reads lblCmd as a number and sends it as a direct distance; every
    ''' Enter sets it back to False.
    ''' </summary>
    Friend bDirectDistanceEntry As Boolean = False
    Friend bCmdLineCleared As Boolean = True

    Private Sub frmFullScreen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ' Raised for the whole load and lowered in Finally, so it is reset even when a step
            ' throws.
            bIsLoading = True
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            gsHelpFlag = Name

            ' Every component canvas gets the same text height from udtText before the pattern
            ' files are built.
            CADTorso.SetTextHeight(-1, udtText.TextHeight)
            CADCollar.SetTextHeight(-1, udtText.TextHeight)
            CADSleeve.SetTextHeight(-1, udtText.TextHeight)
            CADLower.SetTextHeight(-1, udtText.TextHeight)
            CADPocket.SetTextHeight(-1, udtText.TextHeight)
            CADFacing.SetTextHeight(-1, udtText.TextHeight)
            CADAll.SetTextHeight(-1, udtText.TextHeight)

            gbTorsoFile = False
            gbCollarFile = False
            gbSleeveFile = False
            gbPocketFile = False
            gbLowerFile = False

            gbFullScreenFlag = True
            ' Saves the current component flag so that Done can restore it when leaving full
            ' screen.
            giTempComponentFlag = giComponentFlag

            ' Arrays are loaded, pattern files are created and the style is opened before CADAll
            ' works on the combined drawing.
            LoadFullScreenArrays()
            CreatePatternFiles()
            OpenStyle()

            CADAll.InterceptCommand(True)
            CADAll.SetPreviewMode(False)

            ' ExplodeTool runs only when SelectAll returns True, so an empty drawing skips it.
            ReturnVal = CADAll.SelectAll()
            If ReturnVal = True Then
                CADAll.ExplodeTool()
            End If

            ' After exploding, unused symbol definitions and erased entities are removed from the
            ' drawing.
            CADAll.UnloadUnusedSymbolDefinitions()
            CADAll.PurgeErased()

            ' Zoom-to-all is requested through the delayed call rather than at once, and focus
            ' then moves to the active control.
            CADAll.DelayZoomAllTool(100)
            gActiveCAD.Focus()

            ' Make sure not in Release mode
            btnDXF.Visible = Not gbReleaseMode

        Catch ex As Exception
            ' The current method name is found by reflection and passed to the shared error
            ' handler with the exception.
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        Finally
            ' Cursors on this form and on frmMain are reset whether or not the load succeeded.
            bIsLoading = False
            Cursor = System.Windows.Forms.Cursors.Default
            frmMain.Cursor = System.Windows.Forms.Cursors.Default
        End Try
    End Sub

    Private Sub frmFullScreen_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' The drawing is refitted after every size change, with a shorter delay than the one used
        ' on load.
        CADAll.DelayZoomAllTool(10)
    End Sub

    ''' <summary>
    ''' Adds up the lengths of the current selection and shows the total in lblCmd. It walks the
    ''' selection with FirstSelected and then NextSelected, once for each of GetSelectionCount
    ''' entities.
    ''' </summary>
    Private Sub GetSelectedLengths()
        Dim lID As Long = 0
        Dim ReturnVal As Boolean = False
        Dim dTotalLength As Double = 0
        Dim dLength As Double = 0
        Dim dArc As Double = 0
        Dim dEllipse As Double = 0
        Dim lKind As Long = 0
        Dim lSelectionCount As Long = 0
        Dim lCount As Long = 0
        Dim Ret As Boolean = False
        Dim Msg As String = ""
        Dim lLayer As Long = -1
        Dim sRetString As String = ""

        lSelectionCount = CADAll.GetSelectionCount()
        ReturnVal = CADAll.FirstSelected(lID)

        ' Kinds 1, 8 and 3 each fill one variable and zero the other two, so dLength + dArc is
        ' only this entity's length. Entities of any other kind add nothing.
        For lCount = 0 To lSelectionCount - 1
            lKind = CADAll.GetKind(lID)
            If lKind = 1 Then
                Ret = CADAll.EntityLength(lID, dLength)
                dArc = 0
                dEllipse = 0
            ElseIf lKind = 8 Then
                Ret = CADAll.EntityLength(lID, dArc)
                dLength = 0
                dEllipse = 0
            ElseIf lKind = 3 Then
                Ret = CADAll.EntityLength(lID, dEllipse)
                dLength = 0
                dArc = 0
            End If

            If lKind = 1 Or lKind = 8 Then
                dTotalLength += dLength + dArc
            ElseIf lKind = 3 Then
                dTotalLength += dEllipse
            End If

            ' Overwritten on every pass, so the layer reported is that of the last selected
            ' entity, or -1 when nothing is selected.
            lLayer = CADAll.GetLayerIndex(lID)
            ReturnVal = CADAll.NextSelected(lID)
        Next

        ' Outside release mode the total is shown in inches, with the converted value added when
        ' iUnits is 1. In release mode only the converted value is shown. For example, a total of
        ' 10 with a dUnits of 2.54 shows "10 in 25.4" followed by sUnitsAbr.
        If Not gbReleaseMode Then
            sRetString = Math.Round(dTotalLength, 3).ToString & " in"
            If udtGlobal.iUnits = 1 Then
                sRetString = sRetString & " " & Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " " & udtGlobal.sUnitsAbr
            End If
        Else
            sRetString = Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " " & udtGlobal.sUnitsAbr
        End If

        Msg = "Length of selected objects: " & sRetString
        If Not gbReleaseMode Then
            Msg = Msg & "    Layer: " & lLayer
        End If

        lblCmd.Text = Msg
    End Sub

    ''' <summary>
    ''' When iUnits is 1, a typed distance is treated as centimetres and divided by 2.54, so 5.08
    ''' becomes 2 before it reaches the control. The Enter handler calls this too.
    ''' </summary>
    Friend Sub CADAll_DirectDistance(ByVal d As Double) Handles CADAll.DirectDistance
        If udtGlobal.iUnits = 1 Then
            d = d / 2.54
        End If

        CADAll.SetDirectDistancePoint(d)
    End Sub

    Private Sub CADAll_MeasureDistanceSegmentLength(ByVal dist As Double) Handles CADAll.MeasureDistanceSegmentLength
        ' Each segment is scaled and rounded before it is added, and the total is rounded again.
        ' For example, with a dUnits of 1, segments of 3.25 and 1.5 give 4.75. An iUnits value
        ' other than 0 or 1 leaves the label as it is.
        dist = dist * udtGlobal.dUnits
        dist = Math.Round(dist, udtGlobal.RoundUnits)
        TotalDist += dist
        TotalDist = Math.Round(TotalDist, udtGlobal.RoundUnits)

        Select Case udtGlobal.iUnits
            Case 0
                lblCmd.Text = "Segment: " & dist & " in / Total Distance: " & TotalDist & " in"
            Case 1
                lblCmd.Text = "Segment: " & dist & " cm / Total Distance: " & TotalDist & " cm"
        End Select
    End Sub

    Private Sub CADAll_NewCommandLine() Handles CADAll.NewCommandLine
        ' Read from gActiveCAD rather than CADAll.
        gsCmdLine = gActiveCAD.GetCommandLine()

        ' Do not let the picturebox edit value equal the ignore the next mouse value
        ' (otherwise I can never key in a 1/2" at the command line)
        If gsCmdLine <> lblCmd.Text Then
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If

        ' An empty command line leaves the last message in the label.
        If gsCmdLine <> "" Then
            lblCmd.Text = gsCmdLine.ToUpper()
        End If
    End Sub

    Private Sub CADAll_OnDeleteKey() Handles CADAll.DeleteKey, tbErase.ItemClick

        ' Runs command 2070 through ProcessCommands only when something is selected; the Delete
        ' key and tbErase share this path.
        If CADAll.IsAnythingSelected() = True Then
            glCurrUserTool = 2070
            ProcessCommands()
        End If
    End Sub

    Private Sub CADAll_OnEscapeKey() Handles CADAll.EscapeKey, tbEsc.ItemClick
        ' Clears the pending command, aborts the tool, redraws and empties the label; unchecking
        ' Pan runs the same sequence.
        CADAll.ClearCommand()
        CADAll.AbortTool()
        CADAll.RedrawTool()
        lblCmd.Text = ""
    End Sub

    Private Sub CADAll_OnMeasureAngleToolComplete(ByVal dAngleValue As Double) Handles CADAll.MeasureAngleToolComplete
        ' The control reports the angle in its own units; it is converted to degrees and rounded
        ' to two places.
        dAngleValue = CADAll.ToDegrees(dAngleValue)
        lblCmd.Text = "Angle: " & Math.Round(dAngleValue, 2) & " deg."
    End Sub

    Private Sub CADAll_NewCommand(ByVal CommandID As Integer) Handles CADAll.NewCommand
        glCurrUserTool = CommandID
        ProcessCommands()
    End Sub

    Private Sub CADAll_OnSelectObject() Handles CADAll.SelectObjectEvent
        GetSelectedLengths()
    End Sub

    Private Sub CADAll_OnSpaceBar() Handles CADAll.SpaceBar, tbSpace.ItemClick
        ' Replays the previous command; when glPrevUserTool is 0 or less, nothing runs.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then
            ProcessCommands()
        End If
    End Sub

    Private Sub CADAll_OnToolComplete(ByVal cmdID As Integer) Handles CADAll.ToolComplete

        If Not bMeasureFlag Then
            bMeasureFlag = True
        End If

        ' The label and current tool are cleared only when the finished command is the active one.
        ' Command 2130, which btnMeasureAngle_Click starts, is skipped so its angle result stays
        ' on screen.
        If (cmdID = glCurrUserTool) And (cmdID <> 2130) Then
            lblCmd.Text = ""
            gActiveCAD.RedrawTool()
            glCurrUserTool = 0
        End If
    End Sub

    Private Sub CADAll_EnterKey() Handles CADAll.EnterKey, tbEnter.ItemClick
        Dim d As Double

        ' Typed text is converted with CDbl and passed through the unit conversion before
        ' ProcessEnterKey, so the point is set first.
        If bDirectDistanceEntry Then
            If lblCmd.Text <> "" Then
                d = CDbl(lblCmd.Text)
                CADAll_DirectDistance(d)
            End If
        End If

        CADAll.ProcessEnterKey()
        lblCmd.Text = ""
        bCmdLineCleared = True
        bDirectDistanceEntry = False
    End Sub

    Private Sub CADAll_UserToolLButtonDown(ByVal x As Double, ByVal y As Double) Handles CADAll.UserToolLButtonDown
        ' Clicks reach CADMouseDown only while a user tool ID is set.
        If glCurrUserTool <> 0 Then
            CADMouseDown(x, y)
        End If
    End Sub

    Private Sub btnLine_Click(sender As Object, e As EventArgs) Handles tbLI.ItemClick
        ' Each drawing button follows the same pattern: it sets a command ID, clears bMeasureFlag,
        ' and dispatches through ProcessCommands.
        glCurrUserTool = 2120
        bMeasureFlag = False
        ProcessCommands()
    End Sub

    Private Sub btnArc_Click(sender As Object, e As EventArgs) Handles tbAR.ItemClick
        glCurrUserTool = 2004
        bMeasureFlag = False
        ProcessCommands()
    End Sub

    Private Sub btnAlign_Click(sender As Object, e As EventArgs) Handles tbAL.ItemClick
        glCurrUserTool = 2001
        bMeasureFlag = False
        ProcessCommands()
    End Sub

    Private Sub btnIntersect_Click(sender As Object, e As EventArgs) Handles tbIN.ItemClick
        glCurrUserTool = 2110
        bMeasureFlag = False
        ProcessCommands()
    End Sub

    Private Sub btnFlipH_Click(sender As Object, e As EventArgs) Handles tbFH.ItemClick
        lblCmd.Text = ""
        bMeasureFlag = False
        ' The flips act directly on the current selection instead of going through
        ' ProcessCommands; with no selection they only clear the label.
        If CADAll.IsAnythingSelected() = True Then
            FlipHorizontal()
        End If
    End Sub

    Private Sub btnFlipV_Click(sender As Object, e As EventArgs) Handles tbFV.ItemClick
        lblCmd.Text = ""
        bMeasureFlag = False
        If CADAll.IsAnythingSelected() = True Then
            FlipVertical()
        End If
    End Sub

    Private Sub btnMovePt_Click(sender As Object, e As EventArgs) Handles tbMP.ItemClick
        glCurrUserTool = 2135
        bMeasureFlag = False
        ProcessCommands()
    End Sub

    Private Sub btnMS_Click(sender As Object, e As EventArgs) Handles tbMS.ItemClick
        ' Starts the running total at zero for a new measurement. Unlike the other tool buttons,
        ' this one leaves bMeasureFlag unchanged.
        TotalDist = 0
        sMsg = "Measure Distance (MS): " & _
                "SNAP to a point to measure from " & _
                "and then SNAP to a point to measure to."
        lblCmd.Text = sMsg
        glCurrUserTool = 2136
        ProcessCommands()
    End Sub

    Private Sub btnMeasureAngle_Click(sender As Object, e As EventArgs) Handles tbMA.ItemClick
        glCurrUserTool = 2130
        bMeasureFlag = False
        ProcessCommands()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles tbHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles tbFO.ItemClick
        frmOpen.ShowDialog()
    End Sub

    Private Sub btnGroup_ItemClick(sender As Object, e As EventArgs) Handles tbGP.ItemClick
        glCurrUserTool = 2100
        ProcessCommands()
    End Sub

    Private Sub btnUngroup_ItemClick(sender As Object, e As EventArgs) Handles tbGX.ItemClick
        glCurrUserTool = 2101
        ProcessCommands()
    End Sub

    Private Sub btnZP_Click(sender As Object, e As EventArgs) Handles tbZP.ItemClick
        CADAll.ZoomPreviousTool()
    End Sub

    Private Sub btnZoomAll_ItemClick(sender As Object, e As EventArgs) Handles tbZA.ItemClick
        CADAll.ZoomAllTool()
    End Sub

    Private Sub btnZoomWin_ItemClick(sender As Object, e As EventArgs) Handles tbZW.ItemClick
        CADAll.ZoomWindowTool()
    End Sub

    Private Sub btnZoomOut_Click(sender As Object, e As EventArgs) Handles tbZO.ItemClick
        CADAll.ZoomOutTool()
    End Sub

    Private Sub btnZoomIn_Click(sender As Object, e As EventArgs) Handles tbZI.ItemClick
        CADAll.ZoomInTool()
    End Sub

    Private Sub btnConstPt_ItemClick(sender As Object, e As EventArgs) Handles tbCP.ItemClick
        glCurrUserTool = 2034
        ProcessCommands()
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles tbDone.ItemClick
        ' Restores the component flag, resets the shared text height to 0.15, deletes temporary
        ' files and disposes this form before showing the previous one.
        giComponentFlag = giTempComponentFlag
        gbFullScreenFlag = False
        udtText.TextHeight = 0.15
        KillTempFiles()
        Dispose()

        gsFormFlag = gsPrevFormLoadedFlag
        ShowForm(gsFormFlag)
    End Sub

    Private Sub lblSave_Click(sender As Object, e As EventArgs) Handles lblSave.Click
        Dim sRetFileName As String = ""

        ' Saves to a fixed file under Contents; the result goes into the shared ReturnVal and is
        ' not checked.
        sRetFileName = gsSystemPath & "\Contents\FullScreen.las"
        ReturnVal = CADAll.SaveLAS(sRetFileName)
    End Sub

    Private Sub btnChange_Click(sender As Object, e As EventArgs) Handles tbCH.ItemClick
        ' The check uses the selection in gActiveCAD; with nothing selected, a message box is
        ' shown instead of the change form.
        If gActiveCAD.IsAnythingSelected() Then
            frmChange.Visible = True
        Else
            sMsg = "Please select objects to change."
            iResponse = CustomBox(sMsg, 1)
        End If
    End Sub

    Private Sub btnSelect_CheckedChanged(sender As Object, e As EventArgs) Handles chkSE.CheckedChanged
        Dim bCheck As Boolean = chkSE.Checked
        ' The checkbox state becomes the control's add-to-selection mode directly.
        CADAll.SetAddToSelection(bCheck)
    End Sub

    Private Sub btnPan_CheckedChanged(sender As Object, e As EventArgs) Handles chkPan.CheckedChanged
        Dim bCheck As Boolean = chkPan.Checked

        ' Checking starts auto-pan; unchecking cancels it the same way Escape does.
        If bCheck = True Then
            CADAll.AutoPanTool()
        End If

        If bCheck = False Then
            CADAll.ClearCommand()
            CADAll.AbortTool()
            CADAll.RedrawTool()
            lblCmd.Text = ""
        End If
    End Sub

    Private Sub btnNumbers_Click(sender As Object, e As EventArgs) Handles tbNumbers.ItemClick
        frmTouchMode.Show()
    End Sub

    Private Sub btnColorSelect_Click(sender As Object, e As EventArgs) Handles tbColor.ItemClick
        Dim ReturnVal As Boolean = False
        Dim id As Long = -1
        Dim red As Long
        Dim green As Long
        Dim blue As Long

        ' id ends up holding the first selected entity, and that entity's RGB colour becomes the
        ' selection filter.
        ReturnVal = gActiveCAD.First(id)
        ReturnVal = gActiveCAD.FirstSelected(id)

        gActiveCAD.GetColorRGB(id, red, green, blue)
        ReturnVal = gActiveCAD.SetSelectionFilterByRGB(-1, -1, red, green, blue, -1, -1)

        ' The filter is switched on only around SelectAll and off again afterwards, so later
        ' selections are not filtered.
        gActiveCAD.SetSelectionFilterActive(True)
        gActiveCAD.SelectAll()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetSelectionFilterActive(False)

        gActiveCAD.Focus()
        glCurrUserTool = 0
        lblCmd.Text = ""
    End Sub

    Private Sub btnDXF_Click(sender As Object, e As EventArgs) Handles btnDXF.Click
        Dim sRetFileName As String = ""
        Dim bReturnValue As Boolean = False
        Dim sSuffix As String = ""

        Try
            ' The file name includes the garment type suffix; a suffix of X would give
            ' Pattern_X.DXF under Contents.
            sSuffix = GetGarmentType(giGarmentType)
            gActiveCAD.SetPreviewMode(False)  ' Incase we are in sync mode
            sRetFileName = gsSystemPath & "\Contents\" & "Pattern_" & sSuffix & ".DXF"
            bReturnValue = CADAll.SaveDXF(sRetFileName)
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    Private Sub picIcon_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles picIcon.ItemClick
        ' do not load in release mode
        If gbReleaseMode = False Then
            ' Runs only outside release mode.
            glCurrUserTool = 2241  ' Just a way to access the CalcIntersection Module
            ProcessCommands()
        End If
    End Sub

End Class
