' Menu, toolbar and on-screen keypad handlers for the main form, plus handlers for events raised
' by the CAD1 drawing control. Most menu items only store a numeric id in the shared
' glCurrUserTool, or in glCurrZoomTool for views, and then hand off to TrackUndo, ProcessCommands,
' ProcessZoomCommands or ShowDocker. CAD1 events feed back into the same state: selection, tool
' completion and the Escape key read glCurrUserTool to decide the next step, while selection and
' some Escape cases copy it to glPrevUserTool so the space bar can restart that tool. The keypad
' builds text in lblCmd, and the Enter handler turns that text into a point or a distance. Lengths
' from the drawing are scaled by udtGlobal.dUnits and rounded to udtGlobal.RoundUnits before
' display.
Imports CADEngineCameo
Imports FocusedTextBox
Imports DevExpress.XtraBars
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Utils
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraPrinting
Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing

Partial Class frmMain
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub ExitMenu_Click(sender As Object, e As EventArgs) Handles btnExit.ItemClick
        ' Tool menu handlers all follow one pattern: store the id in glCurrUserTool, then call
        ' TrackUndo. The assignment comes first because TrackUndo takes no argument, so the global
        ' is the only value handed over.
        glCurrUserTool = 2090
        TrackUndo()
    End Sub

    Private Sub UndoMenu_Click(sender As Object, e As EventArgs) Handles btnUndo.ItemClick
        glCurrUserTool = 2163
        TrackUndo()
    End Sub

    Private Sub SelectAllMenu_Click(sender As Object, e As EventArgs) Handles btnSelectAll.ItemClick
        glCurrUserTool = 2210
        TrackUndo()
    End Sub

    Private Sub SelectCrossingMenu_Click(sender As Object, e As EventArgs) Handles btnSelectCrossing.ItemClick
        glCurrUserTool = 2212
        TrackUndo()
    End Sub

    Private Sub ColorSelectMenu_Click(sender As Object, e As EventArgs) Handles btnColorSelect.ItemClick
        glCurrUserTool = 1069
        TrackUndo()
    End Sub

    Private Sub ChangeColorMenu_Click(sender As Object, e As EventArgs) Handles btnChange.ItemClick
        glCurrUserTool = 2032
        TrackUndo()
    End Sub

    Private Sub LineMenu_Click(sender As Object, e As EventArgs) Handles btnLine.ItemClick
        glCurrUserTool = 2120
        TrackUndo()
    End Sub

    Private Sub ArcMenu_Click(sender As Object, e As EventArgs) Handles btnArc.ItemClick
        glCurrUserTool = 2004
        TrackUndo()
    End Sub

    Private Sub CircleMenu_Click(sender As Object, e As EventArgs) Handles btnCircle.ItemClick
        glCurrUserTool = 2033
        TrackUndo()
    End Sub

    Private Sub ContinuousCurve_Click(sender As Object, e As EventArgs) Handles btnContinuousCurve.ItemClick
        glCurrUserTool = 2031
        TrackUndo()
    End Sub

    Private Sub Point_Click(sender As Object, e As ItemClickEventArgs) Handles btnPoint.ItemClick
        glCurrUserTool = 2181
        TrackUndo()
    End Sub

    Private Sub RectangleMenu_Click(sender As Object, e As EventArgs) Handles btnRectangle.ItemClick
        glCurrUserTool = 2192
        TrackUndo()
    End Sub

    Private Sub TextMenu_Click(sender As Object, e As EventArgs) Handles btnText.ItemClick
        glCurrUserTool = 2241
        TrackUndo()
    End Sub

    Private Sub ContinuousLineMenu_Click(sender As Object, e As EventArgs) Handles btnContLine.ItemClick
        glCurrUserTool = 2040
        TrackUndo()
    End Sub

    Private Sub CurveMenu_Click(sender As Object, e As EventArgs) Handles btnCurve.ItemClick
        glCurrUserTool = 2039
        TrackUndo()
    End Sub

    Private Sub SpecificationMenu_Click(sender As Object, e As EventArgs) Handles btnSpec.ItemClick
        glCurrUserTool = 2218
        TrackUndo()
    End Sub

    Private Sub AlignMenu_Click(sender As Object, e As EventArgs) Handles btnAlign.ItemClick
        glCurrUserTool = 2001
        TrackUndo()
    End Sub

    Private Sub CopyMenu_Click(sender As Object, e As EventArgs) Handles btnCopy.ItemClick
        glCurrUserTool = 2035
        TrackUndo()
    End Sub

    Private Sub FlipHMenu_Click(sender As Object, e As EventArgs) Handles btnFlipH.ItemClick
        glCurrUserTool = 2083
        TrackUndo()
    End Sub

    Private Sub FlipVMenu_Click(sender As Object, e As EventArgs) Handles btnFlipV.ItemClick
        glCurrUserTool = 2089
        TrackUndo()
    End Sub

    Private Sub IntersectMenu_Click(sender As Object, e As EventArgs) Handles btnIntersect.ItemClick
        glCurrUserTool = 2110
        TrackUndo()
    End Sub

    Private Sub LocateMidPointMenu_Click(sender As Object, e As EventArgs) Handles btnLocateMid.ItemClick
        glCurrUserTool = 2124
        TrackUndo()
    End Sub

    Private Sub LocatePointsMenu_Click(sender As Object, e As EventArgs) Handles btnLocatePt.ItemClick
        glCurrUserTool = 2121
        TrackUndo()
    End Sub

    Private Sub MirrorMenu_Click(sender As Object, e As EventArgs) Handles btnMirror.ItemClick
        glCurrUserTool = 2133
        TrackUndo()
    End Sub

    Private Sub MovePointMenu_Click(sender As Object, e As EventArgs) Handles btnMovePoint.ItemClick
        glCurrUserTool = 2135
        TrackUndo()
    End Sub

    Private Sub OffsetMenu_Click(sender As Object, e As EventArgs) Handles btnOffset.ItemClick
        glCurrUserTool = 2160
        TrackUndo()
    End Sub

    Private Sub RotateMenu_Click(sender As Object, e As EventArgs) Handles btnRotate.ItemClick
        glCurrUserTool = 2194
        TrackUndo()
    End Sub

    Private Sub RotateAngleMenu_Click(sender As Object, e As EventArgs) Handles btnRotateAngle.ItemClick
        glCurrUserTool = 2190
        TrackUndo()
    End Sub

    Private Sub RotateUnitsMenu_Click(sender As Object, e As EventArgs) Handles btnRotateUnits.ItemClick
        glCurrUserTool = 2198
        TrackUndo()
    End Sub

    Private Sub ScaleMenu_Click(sender As Object, e As EventArgs) Handles btnScale.ItemClick
        glCurrUserTool = 2229
        TrackUndo()
    End Sub

    Private Sub ScissorsMenu_Click(sender As Object, e As EventArgs) Handles btnScissors.ItemClick
        glCurrUserTool = 2020
        TrackUndo()
    End Sub

    Private Sub SegmentMenu_Click(sender As Object, e As EventArgs) Handles btnSegment.ItemClick
        glCurrUserTool = 2215
        TrackUndo()
    End Sub

    Private Sub SquareLineMenu_Click(sender As Object, e As EventArgs) Handles btnSquareLine.ItemClick
        glCurrUserTool = 2230
        TrackUndo()
    End Sub

    Private Sub DartTransferMenu_Click(sender As Object, e As EventArgs) Handles btnDartTransfer.ItemClick
        glCurrUserTool = 2053
        TrackUndo()
    End Sub

    Private Sub SlashSpreadMenu_Click(sender As Object, e As EventArgs) Handles btnSlashSpread.ItemClick
        glCurrUserTool = 2223
        TrackUndo()
    End Sub

    Private Sub SlashPivotMenu_Click(sender As Object, e As EventArgs) Handles btnSlashPivot.ItemClick
        glCurrUserTool = 2226
        TrackUndo()
    End Sub

    Private Sub TrueDartMenu_Click(sender As Object, e As EventArgs) Handles btnTrueDart.ItemClick
        glCurrUserTool = 2240
        TrackUndo()
    End Sub

    Private Sub TruePleatsMenu_Click(sender As Object, e As EventArgs) Handles btnTruePleat.ItemClick
        glCurrUserTool = 2243
        TrackUndo()
    End Sub

    Private Sub MoveDartPointMenu_Click(sender As Object, e As EventArgs) Handles btnMoveDart.ItemClick
        glCurrUserTool = 2131
        TrackUndo()
    End Sub

    Private Sub PlaceSymbolMenu_Click(sender As Object, e As EventArgs) Handles btnPlaceSymbol.ItemClick
        glCurrUserTool = 2182
        TrackUndo()
    End Sub

    Private Sub ZoomAllMenu_Click(sender As Object, e As EventArgs) Handles btnZoomAll.ItemClick
        ' Zoom handlers set glCurrZoomTool rather than glCurrUserTool, so a view change leaves the
        ' current drawing tool id as it was.
        glCurrZoomTool = 2270
        ProcessZoomCommands()
    End Sub

    Private Sub ZoomWindowMenu_Click(sender As Object, e As EventArgs) Handles btnZoomWindow.ItemClick
        glCurrZoomTool = 2273
        ProcessZoomCommands()
    End Sub

    Private Sub ZoomInMenu_Click(sender As Object, e As EventArgs) Handles btnZoomIn.ItemClick
        glCurrZoomTool = 2271
        ProcessZoomCommands()
    End Sub

    Private Sub ZoomOutMenu_Click(sender As Object, e As EventArgs) Handles btnZoomOut.ItemClick
        glCurrZoomTool = 2272
        ProcessZoomCommands()
    End Sub

    Private Sub ZoomPreviousMenu_Click(sender As Object, e As EventArgs) Handles btnZoomPrevious.ItemClick
        glCurrZoomTool = 2274
        ProcessZoomCommands()
    End Sub

    Private Sub ZoomSelectedMenu_Click(sender As Object, e As EventArgs) Handles btnZoomSelected.ItemClick
        glCurrZoomTool = 2277
        ProcessZoomCommands()
    End Sub

    Private Sub MeasureDistanceMenu_Click(sender As Object, e As EventArgs) Handles btnMeasure.ItemClick
        glCurrUserTool = 2136
        TrackUndo()
    End Sub

    Private Sub MeasureAngleMenu_Click(sender As Object, e As EventArgs) Handles btnMeasureAngle.ItemClick
        glCurrUserTool = 2130
        TrackUndo()
    End Sub

    Private Sub TapeMeasureMenu_Click(sender As Object, e As EventArgs) Handles btnTapeMeasure.ItemClick
        glCurrUserTool = 2242
        TrackUndo()
    End Sub

    Private Sub ConstPointsMenu_Click(sender As Object, e As EventArgs) Handles btnConstPt.ItemClick
        glCurrUserTool = 2034
        TrackUndo()
    End Sub

    Private Sub DecimalMenu_Click(sender As Object, e As EventArgs) Handles btnDecimalChart.ItemClick
        glCurrUserTool = 2050
        TrackUndo()
    End Sub

    Private Sub GroupMenu_Click(sender As Object, e As EventArgs) Handles btnGroup.ItemClick
        glCurrUserTool = 2100
        TrackUndo()
    End Sub

    Private Sub UngroupMenu_Click(sender As Object, e As EventArgs) Handles btnUngroup.ItemClick
        glCurrUserTool = 2101
        TrackUndo()
    End Sub

    Private Sub ContentsMenu_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        ' Show makes the help form visible if it is hidden, and BringToFront raises it when it is
        ' already open behind the main form.
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub PrintMarksMenu_Click(sender As Object, e As EventArgs) Handles btnPrintMarks.ItemClick

        ' toggle
        udtPrint.PrintMarks = Not udtPrint.PrintMarks

        ' Each click flips the setting. When it is turned on, a PrintMarkStyle of -1 is replaced
        ' by style 0 before the caption and the message report the new state.
        If udtPrint.PrintMarks = True Then
            ' default style
            If udtPrint.PrintMarkStyle = -1 Then
                udtPrint.PrintMarkStyle = 0
            End If
            btnPrintMarks.Caption = "Print Registration Marks - ON"
            sMsg = "Printing registration marks has been turned on"
            iResponse = CustomBox(sMsg, 1)
        Else
            btnPrintMarks.Caption = "Print Registration Marks - OFF"
            sMsg = "Printing registration marks has been turned off"
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    Private Sub FillSymbolMenu(sender As Object, e As ItemClickEventArgs) Handles btnFillSymbol.ItemClick
        ' new symbol section = 1062
        glCurrUserTool = 1062
        ' Unlike the tool menus above, this handler and ObjectInfoMenu dispatch through
        ' ProcessCommands rather than TrackUndo.
        ProcessCommands()
    End Sub

    Private Sub ObjectInfoMenu(sender As Object, e As ItemClickEventArgs) Handles btnObjectInfo.ItemClick
        glCurrUserTool = 2161
        ProcessCommands()
    End Sub

    Private Sub CAD1_DeSelectAllEvent() Handles CAD1.DeSelectAllEvent
        ' After a deselect the command label is cleared and glCurrUserTool drops to 0. With no id
        ' active, the mouse-down handler ignores clicks.
        CAD1.RedrawTool()
        lblCmd.Text = ""
        glCurrUserTool = 0
    End Sub

    Private Sub CAD1_SelectObject() Handles CAD1.SelectObjectEvent
        ' Records the tool that was active at selection time, which CAD1_SpaceBar later restores.
        ' gbSelectFlag is set whatever the tool.
        glPrevUserTool = glCurrUserTool
        gbSelectFlag = True
        ' The tool id picks one of three paths: the listed ids go straight to TrackUndo, 2084 and
        ' 2086 are left alone, and any other id first reads the selected object's properties.
        Select Case glCurrUserTool
            Case 2032, 2035, 2121, 2124, 2161, 2215, 2230
                ' Change color, Copy: go straight to the toolmaster command
                TrackUndo()
            Case 2084, 2086
                ' ignore
            Case Else
                ' Wait for selection, then check which tool to use
                GetSelectedObjectProperties()
        End Select

    End Sub

    Private Sub CAD1_DeleteKey() Handles CAD1.DeleteKey
        ' Nothing happens unless something is selected. Otherwise the Delete key starts the same
        ' id, 2070, as btnErase_ItemClick.
        If CAD1.IsAnythingSelected() Then
            glCurrUserTool = 2070
            If glCurrUserTool > 0 Then
                TrackUndo()
            End If
        End If
    End Sub

    Private Sub CAD1_DimDistInput(d As Double) Handles CAD1.DimDistInput
        ' The reported length is scaled by dUnits and rounded to RoundUnits decimals before the
        ' docker is shown. For example, d = 2.3456 with dUnits 1 and RoundUnits 2 stores 2.35 in
        ' gdDimLength.
        gdDimLength = Math.Round(d * udtGlobal.dUnits, udtGlobal.RoundUnits)
        ShowDocker()
    End Sub

    Private Sub CAD1_EscapeKey() Handles CAD1.EscapeKey, btnEscape.ItemClick

        Try

            ' Resets the docker flag, the typed command text and the keypad entry flag, so a
            ' half-typed keypad value is discarded.
            gbShowDocker = False
            gsCmdLine = ""
            lblCmd.Text = ""
            bDirectDistanceEntry = False
            Select Case glCurrUserTool
                ' For these ids the active drawing's operation is aborted, and the id is kept in
                ' glPrevUserTool so the space bar can restart it. For any other id, glPrevUserTool
                ' keeps its earlier value.
                Case 2053, 2082, 2121, 2131, 2136, 2150, 2223, 2226, 2240, 2241, 2243
                    gActiveCAD.AbortOperation()
                    glPrevUserTool = glCurrUserTool
                    glCurrUserTool = 0
                Case Else
                    glCurrUserTool = 0
            End Select
            ' The docker's position is saved to settings before the form is disposed, so the
            ' remembered location is kept for the next time it opens.
            If frmDocker.Visible = True Then
                udtGlobal.formDockerPt = frmDocker.Location
                Settings.UpdateSettings()
                frmDocker.Dispose()
            End If
            ' The CAD1 command and tool are then cleared and everything is deselected. A redraw
            ' follows both the abort and the deselect, so the screen matches each stage.
            CAD1.ClearCommand()
            CAD1.AbortTool()
            CAD1.RedrawTool()
            Dim res As Boolean = CAD1.DeSelectAll()
            CAD1.RedrawTool()

        Catch ex As Exception
            ' Any failure during the reset is passed to GeneralErrorNoDialog under this method's
            ' name.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Private Sub CAD1_MeasureDistanceToolComplete(dist As Double) Handles CAD1.MeasureDistanceToolComplete
        ' reset dist to 0
        dist = 0
    End Sub

    Private Sub CAD1_MeasureDistanceSegmentLength(dist As Double) Handles CAD1.MeasureDistanceSegmentLength

        ' The running total restarts only while the total label still reads "00.00". After the
        ' first segment that label carries a unit suffix, so later segments add to TotalDist.
        If frmDocker.lblMSDist1.Text = "00.00" Then
            TotalDist = 0
        End If
        lblCmd.Text = My.Resources.str816

        ' multiply by master scale decimal, and round
        dist = dist * udtGlobal.dUnits
        dist = Math.Round(dist, udtGlobal.RoundUnits)

        ' sum this distance with total global
        TotalDist = TotalDist + dist
        TotalDist = Math.Round(TotalDist, udtGlobal.RoundUnits)

        ' With dUnits 1 and RoundUnits 2, segments of 1.234 and 2.348 show as 1.23 and 2.35, with
        ' a total of 3.58. An iUnits other than 0 or 1 still updates TotalDist but leaves both
        ' labels unchanged.
        Select Case udtGlobal.iUnits

            Case Is = 0
                ' inches
                frmDocker.lblMSDist0.Text = dist & " in"
                frmDocker.lblMSDist1.Text = TotalDist & " in"

            Case Is = 1
                ' centimeters
                frmDocker.lblMSDist0.Text = dist & " cm"
                frmDocker.lblMSDist1.Text = TotalDist & " cm"

        End Select

    End Sub

    Private Sub CAD1_MeasureAngleToolComplete(a As Double) Handles CAD1.MeasureAngleToolComplete

        ' The angle is converted to degrees, and Format$ rounds it to two decimals. The result is
        ' assigned back to the Double a before the " deg." suffix is added for display.
        a = gActiveCAD.ToDegrees(a)
        a = Format$(a, "##0.00")
        ' update the distance field
        frmDocker.lblMSDist4.Text = a & " deg."

    End Sub

    Private Sub CAD1_ToolMeasureXYComplete(x As Double, y As Double) Handles CAD1.ToolMeasureXYComplete
        ' round
        x = Math.Round(x, udtGlobal.RoundUnits)
        y = Math.Round(y, udtGlobal.RoundUnits)
        ' X and Y are rounded to RoundUnits decimals but, unlike the distance readouts, are not
        ' multiplied by dUnits and get no unit suffix.
        frmDocker.lblMSDist2.Text = x.ToString
        frmDocker.lblMSDist3.Text = y.ToString
    End Sub

    Private Sub CAD1_DirectDistance(d As Double) Handles CAD1.DirectDistance

        ' convert to inches if in metric
        If udtGlobal.iUnits = 1 Then
            ' For example, 25.4 entered in centimetre mode becomes 10 before
            ' SetDirectDistancePoint. This handler uses the fixed 2.54 factor, while CAD1_XY
            ' divides by dUnits.
            d = d / 2.54
        End If
        CAD1.SetDirectDistancePoint(d)

    End Sub

    Private Sub CAD1_NewCommandLine() Handles CAD1.NewCommandLine

        ' update the command line
        gsCmdLine = gActiveCAD.GetCommandLine()
        ' Execute CAD command on new line
        If gsCmdLine <> lblCmd.Text Then
            ' ignore the next mouse down/up if new command line
            gActiveCAD.SetIgnoreNextMouseMessage(1)
        End If
        ' An empty command line leaves the label as it was. Otherwise the line is shown
        ' upper-cased.
        If gsCmdLine <> "" Then
            lblCmd.Text = gsCmdLine.ToUpper
        End If

    End Sub

    Private Sub CAD1_DrawingModified() Handles CAD1.DrawingModified
        ' drawing has changed, turn on flag
        gbDrawingHasChanged = True
    End Sub

    Private Sub CAD1_SpaceBar() Handles CAD1.SpaceBar, btnSpace.ItemClick
        ' Restarts the last tool. glPrevUserTool is set by CAD1_SelectObject and by Escape on one
        ' of its listed ids. A value of 0 means nothing is started.
        glCurrUserTool = glPrevUserTool
        If glCurrUserTool > 0 Then
            TrackUndo()
        End If
    End Sub

    Private Sub CAD1_ToolComplete(id As Integer) Handles CAD1.ToolComplete

        ' XY Dist toolmaster section is 2111
        If id = 2139 Then
            ' An id of 2139 or 2111 replaces the current tool, so the Select below sends it to
            ' TrackUndo whatever tool was active.
            glCurrUserTool = 2139
        End If
        If id = 2111 Then
            glCurrUserTool = 2111
        End If
        If glCurrUserTool = 2160 Then
            ' While 2160 is the current tool, CADToolComplete receives 2160 instead of the id the
            ' control reported.
            id = 2160
        End If
        Select Case glCurrUserTool
            ' Ids in these two lists end here with no further work. Any other current id,
            ' including 0, goes to CADToolComplete with the id from the event.
            Case 2121, 2130, 2136, 2137, 2138, 2150, 2182, 2190, 2195, 2198, 2229, 2230
                ' do nothing - process elsewhere, or automatic undo
            Case 2053, 2082, 2131, 2219, 2223, 2226, 2240, 2243
                ' do nothing - process elsewhere, or automatic undo
            Case 2111, 2139 'Measure XY, Measure Tangent
                TrackUndo()
            Case Else
                Call CADToolComplete(id)
        End Select
    End Sub

    ''' <summary>
    ''' Mouse-downs are forwarded to CADMouseDown only while a tool id is set. After Escape or a
    ''' deselect has set the id to 0, they stop here.
    ''' </summary>
    Private Sub CAD1_UserToolLButtonDown(x As Double, y As Double) Handles CAD1.UserToolLButtonDown
        ' tool actived left mouse down
        If Not glCurrUserTool = 0 Then
            ' process during curve
            Call CADMouseDown(x, y)
        End If
    End Sub

    Private Sub CAD1_XY(x As Double, y As Double) Handles CAD1.XY
        Dim i As Integer
        i = udtGlobal.iUnits
        ' In centimetre mode (iUnits 1) the typed coordinates are divided by dUnits before being
        ' set. If dUnits were 2.54, the entry 5.08,2.54 would become 2,1. Any other iUnits passes
        ' the values unchanged.
        If i <> 1 Then

        Else
            ' value entered in cm, convert
            x = x / udtGlobal.dUnits
            y = y / udtGlobal.dUnits
        End If
        CAD1.SetXYPoint(x, y)
    End Sub

    Private Sub CAD1_NewMessage() Handles CAD1.NewMessage
        ' Message handling is delegated entirely to CADNewMessage.
        Call CADNewMessage()
    End Sub

    Private Sub CAD1_NewCommand(id As Integer) Handles CAD1.NewCommand

        ' Commands started from the drawing take the same routes as the menus. The six view ids
        ' match the zoom menu handlers and leave glCurrUserTool alone, and any other id becomes
        ' the current tool.
        Select Case id
            Case 2270, 2271, 2272, 2273, 2274, 2277
                ' view tools
                glCurrZoomTool = id
                ProcessZoomCommands()
            Case Else
                glCurrUserTool = id
                TrackUndo()
        End Select

    End Sub

    Private Sub CAD1_EnterKey() Handles CAD1.EnterKey, btnEnter.ItemClick

        ' On Error Resume Next makes a failure while parsing or in either forwarded call skip to
        ' the next statement, so ProcessEnterKey and the resets below still run.
        On Error Resume Next
        ' A value entered on the keypad goes to the drawing as one typed there does: x,y as a point,
        ' a number as a direct distance.
        Dim sXY() As String = Split(lblCmd.Text, ",")
        ' Conversion runs only for keypad entries, marked by bDirectDistanceEntry. "12,3" splits
        ' into two parts (UBound 1) and goes to CAD1_XY as the point 12,3, while "7.5" is numeric
        ' and goes to CAD1_DirectDistance. Both paths pick up those handlers' unit conversions.
        If bDirectDistanceEntry And UBound(sXY) = 1 Then CAD1_XY(Val(sXY(0)), Val(sXY(1))) Else If bDirectDistanceEntry And IsNumeric(lblCmd.Text) Then CAD1_DirectDistance(Val(lblCmd.Text))
        CAD1.ProcessEnterKey()
        lblCmd.Text = ""
        ' bCmdLineCleared makes the next keypad press empty the label before appending. Resetting
        ' bDirectDistanceEntry means the next key starts a fresh entry.
        bCmdLineCleared = True
        bDirectDistanceEntry = False

    End Sub

    Private Sub ShowSloperMenu_Click(sender As Object, e As EventArgs) Handles btnShowSloper.ItemClick

        ' Show pattern file sloper

        Dim i As Integer

        ' The tool id is set even when no sloper exists.
        glCurrUserTool = 1089

        ' The button toggles gbShowSloper and its icon. Layers 43 through 47 are then all shown or
        ' all hidden to match, followed by one redraw.
        If gbSloperExists = True Then

            ' toggle
            If gbShowSloper = False Then
                gbShowSloper = True
                btnShowSloper.Glyph = My.Resources.ShowSloper
            ElseIf gbShowSloper = True Then
                gbShowSloper = False
                btnShowSloper.Glyph = My.Resources.HideSloper
            End If

            For i = 43 To 47
                If gbShowSloper = True Then
                    gActiveCAD.SetLayerDisplay(i, True)
                Else
                    gActiveCAD.SetLayerDisplay(i, False)
                End If
            Next

            gActiveCAD.RedrawTool()
        Else
            sMsg = "Sloper was not saved with this pattern file."
            iResponse = CustomBox(sMsg, 1)
        End If

    End Sub

    ' buttonpad commands
    Private Sub CopyRadialMenu_Click(sender As Object, e As EventArgs) Handles btnCopyRadial.ItemClick
        glCurrUserTool = 2041
        TrackUndo()
    End Sub

    Private Sub SetGridMenu_Click(sender As Object, e As EventArgs) Handles btnSetGrid.ItemClick
        ' Grid setup opens the docker instead of calling TrackUndo, as ObjectPropertiesMenu_Click
        ' does.
        glCurrUserTool = 1063
        ShowDocker()
    End Sub

    Private Sub ViewGridMenu_Click(sender As Object, e As EventArgs) Handles btnViewGrid.ItemClick
        Call DrawGrid()
    End Sub

    Private Sub DeleteGridMenu_Click(sender As Object, e As EventArgs) Handles btnDeleteGrid.ItemClick
        sMsg = "This command cannot be undone.  Remove grid from drawing?"
        ' The grid is removed only when CustomBox returns 2; any other answer leaves it in place.
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then
            Call DeleteGrid()
        End If
    End Sub

    Private Sub ObjectPropertiesMenu_Click(sender As Object, e As EventArgs) Handles btnSettings.ItemClick
        glCurrUserTool = 2164
        ShowDocker()
    End Sub

    Private Sub sbcboWidth_EditValueChanged(sender As Object, e As EventArgs) Handles sbcboWidth.EditValueChanged

        ' bIsLoading blocks this editor and the color and style editors during loading, so values
        ' filled in then are not pushed to Obj or CAD1.
        If bIsLoading = True Then
            Exit Sub
        End If

        ' The stored width is one more than the combo value, so a value of 0 gives a pen width of
        ' 1.
        Obj.Width = CInt(sbcboWidth.EditValue) + 1

        ' pen width
        CAD1.SetLineWidth(-1, Obj.Width)

    End Sub

    Private Sub sbColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles sbColorEdit.EditValueChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        Obj.Color = CType(sbColorEdit.EditValue, System.Drawing.Color)
        ' And binds tighter than Or, so the test holds for Color.White or for any color whose R, G
        ' and B are all 255, whatever its alpha. Such a choice is replaced by black in both Obj
        ' and the editor.
        If (Obj.Color = Color.White) Or (Obj.Color.R = 255) And (Obj.Color.G = 255) And (Obj.Color.B = 255) Then
            iResponse = CustomBox("Please choose a color other than white.", 1)
            Obj.Color = Color.Black
            sbColorEdit.EditValue = Color.Black
        End If

        ' pen color
        CAD1.SetColor(-1, Obj.Color)

    End Sub

    Private Sub sbcboStyle_EditValueChanged(sender As Object, e As EventArgs) Handles sbcboStyle.EditValueChanged

        If bIsLoading = True Then
            Exit Sub
        End If

        ' The editor's value is looked up by its position in ricboStyle's items, so LineStyleArray
        ' must list styles in the same order as those items.
        Dim id As Integer = ricboStyle.Items.IndexOf(sbcboStyle.EditValue)
        Obj.Style = LineStyleArray(id)

        ' line type
        CAD1.SetLineType(-1, Obj.Style)
    End Sub

    Private Sub btnReprint_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnReprint.ItemClick

        Dim trial As Boolean = True

        ' Select Case compares gbRetailMode with trial, which is True. Retail mode therefore opens
        ' frmReprint, and evaluation mode shows the message instead.
        Select Case gbRetailMode

            Case False
                sMsg = "This program is running in evaluation mode.  This feature has been disabled."
                iResponse = CustomBox(sMsg, 1)

            Case trial
                ' run form and get data
                frmReprint.ShowDialog()

        End Select

    End Sub

    Private Sub btnYC_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnYC.ItemClick
        ' open patid in YC

        Dim trial As Boolean = True

        Try

            ' An empty drawing, or one still named "Drawing 1", clears both open flags. Otherwise
            ' the segments are saved to TempLayout.las under Contents, OpenYC is set, and the
            ' style name becomes TempLayout in retail mode or YCDemoBlouse in evaluation mode.
            If CAD1.IsDrawingEmpty() = True Or gsDrawingName = "Drawing 1" Then

                udtGlobal.OpenPE = False
                udtGlobal.OpenYC = False

            Else

                sFileName = gsSystemPath & "\Contents\TempLayout.las"
                ' save all segments for drawing
                bReturnVal = gActiveCAD.SaveLAS(sFileName)

                ' empty the pattern editor by removing all segments from memory
                udtGlobal.LastSavePath = gsSystemPath & "\Contents"
                udtGlobal.OpenPE = False
                udtGlobal.OpenYC = True
                Select Case gbRetailMode
                    Case False
                        udtGlobal.OpenStyleName = "YCDemoBlouse"
                    Case trial
                        udtGlobal.OpenStyleName = "TempLayout"
                End Select

            End If
            ' Settings are written before the launch so the flags and paths set above are
            ' persisted. The launch happens only if Yardage70.exe exists in gsSystemPath; then
            ' temp files are removed and End terminates this program at once. If the file is
            ' missing, the flags change in memory only.
            If File.Exists(gsSystemPath & "\Yardage70.exe") = True Then
                Settings.UpdateSettings()
                Process.Start(IO.Path.GetFullPath(gsSystemPath & "\Yardage70.exe"))
                KillTempFiles()
                End
            End If

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    Private Sub btnOpenFolder_ItemClick(sender As Object, e As EventArgs) Handles btnOpenFolder.ItemClick
        ' Opens gsSystemPath in Windows Explorer.
        Process.Start("explorer.exe", gsSystemPath)
    End Sub

    Private Sub btnErase_ItemClick(sender As Object, e As EventArgs) Handles btnErase.ItemClick
        ' eraser section = 2070
        glCurrUserTool = 2070
        TrackUndo()
    End Sub

    Private Sub btnResetDocker_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnResetDocker.ItemClick
        ' location to reset dock
        Dim ptDocker As Point
        ' The docker goes to a fixed point, 500,400, which is stored in udtGlobal, applied to the
        ' form and written to settings.
        ptDocker.X = 500
        ptDocker.Y = 400
        udtGlobal.formDockerPt = ptDocker

        ' this form
        frmDocker.Location = ptDocker
        Settings.UpdateSettings()

    End Sub

    Private Sub btnCalcScale_ItemClick(sender As Object, e As EventArgs) Handles btnCalcScale.ItemClick
        ' Global Scale section is 1072
        glCurrUserTool = 1072
        TrackUndo()
    End Sub

    Private Sub btnSelect_CheckedChanged(sender As Object, e As EventArgs) Handles btnSelect.CheckedChanged
        Dim bOn As Boolean = btnSelect.Checked
        CAD1.SetAddToSelection(bOn)
    End Sub

    Private Sub cbPan_CheckedChanged(sender As Object, e As EventArgs) Handles btnPan.CheckedChanged

        Dim bOn As Boolean = btnPan.Checked
        ' Checking starts CAD1's auto-pan tool. Unchecking clears and aborts the CAD1 tool and
        ' empties the command label, like Escape but without deselecting.
        If bOn Then
            CAD1.AutoPanTool()
        End If
        If Not bOn Then
            CAD1.ClearCommand()
            CAD1.AbortTool()
            CAD1.RedrawTool()
            lblCmd.Text = ""
        End If

    End Sub

    Private Sub ProcessNumberKeys(sKey As String)

        ' A keypad press outside an entry starts one by setting bDirectDistanceEntry, which
        ' CAD1_EnterKey and Escape read. If Enter has set bCmdLineCleared, the label is emptied
        ' first so new digits do not join old command text. Pressing 1, 2, comma, 3 leaves "12,3",
        ' which Enter sends as a point.
        If bDirectDistanceEntry = False Then
            v = ""
        End If
        bDirectDistanceEntry = True
        If bCmdLineCleared = True Then
            lblCmd.Text = ""
            bCmdLineCleared = False
        End If
        v = lblCmd.Text
        lblCmd.Text = v & sKey

    End Sub

    Private Sub btnTablet_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnTablet.ItemClick
        ' TouchMode toggles, and the keypad and touch bars follow it. btnHide_ItemClick also sets
        ' these two bars, so whichever handler ran last decides whether they are visible.
        udtGlobal.TouchMode = Not udtGlobal.TouchMode
        barNumberPad.Visible = udtGlobal.TouchMode
        barTouchMode.Visible = udtGlobal.TouchMode
    End Sub

    Private Sub btnHide_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHide.ItemClick

        Dim show As Boolean = True

        ' Select Case compares the flag with show, which is True, so the caption offers the
        ' opposite action. All eight toolbars follow the flag, and then the view is zoomed to
        ' extents.
        udtGlobal.ShowToolbars = Not udtGlobal.ShowToolbars

        Select Case udtGlobal.ShowToolbars
            Case show
                btnHide.Caption = "Hide Toolbars"
            Case Else
                btnHide.Caption = "Show Toolbars"
        End Select
        barNumberPad.Visible = udtGlobal.ShowToolbars
        barTouchMode.Visible = udtGlobal.ShowToolbars
        barZooms.Visible = udtGlobal.ShowToolbars
        barFile.Visible = udtGlobal.ShowToolbars
        barTools.Visible = udtGlobal.ShowToolbars
        barCreate.Visible = udtGlobal.ShowToolbars
        barSelect.Visible = udtGlobal.ShowToolbars
        barDesign.Visible = udtGlobal.ShowToolbars

        ' zoom extents
        CAD1.ZoomAllTool()

    End Sub

    Private Sub btn1_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn1.ItemClick
        ' Each digit, decimal-point and comma button stores its character in sKey and appends it
        ' through ProcessNumberKeys.
        sKey = "1"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn2_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn2.ItemClick
        sKey = "2"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn3_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn3.ItemClick
        sKey = "3"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn4_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn4.ItemClick
        sKey = "4"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn5_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn5.ItemClick
        sKey = "5"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn6_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn6.ItemClick
        sKey = "6"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn7_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn7.ItemClick
        sKey = "7"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn8_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn8.ItemClick
        sKey = "8"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn9_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn9.ItemClick
        sKey = "9"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btn0_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btn0.ItemClick
        sKey = "0"
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btnDec_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnDec.ItemClick
        sKey = "."
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btnComma_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnComma.ItemClick
        sKey = ","
        Call ProcessNumberKeys(sKey)
    End Sub

    Private Sub btnEraseInvalid_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnEraseInvalid.ItemClick
        ' new command
        glCurrUserTool = 1071
        TrackUndo()
    End Sub

End Class
