' Turns mouse clicks and tool events from the active CAD control into multi-step editing tools.
' The shared counter glClickCount serves as each tool's step number, which CADMouseDown advances,
' acts on and resets. The numeric id in glCurrUserTool picks the tool; each step stores the click
' in a shared point such as gdpP0, updates the prompt in frmMain.lblCmd and, when options are
' needed, shows one frame of frmDocker. CADNewMessage reads the CAD tool id and state into this
' module's fields and prompts from them, and CADMouseDown's 2218 branch reuses that state.
' CADToolComplete and CloseDocker end tools by clearing glCurrUserTool, and the flag gbSelectFlag
' makes the next of CADNewMessage or CADToolComplete skip its work once.
Option Strict Off
Option Explicit On
Imports System.Reflection
Imports System.Math
Imports DevExpress.XtraEditors
Imports System.ComponentModel

Module CADMouseEvents
    Private pointConverter As TypeConverter
    ''' <summary>
    ''' sMsg and iResponse hold the text and result of the message box raised when tool 2133 meets a
    ''' grouped entity.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Tool state read from the CAD control in CADNewMessage; it is -1 until the first message
    ''' arrives. CADMouseDown's 2218 branch reads it, so that branch shows the prompt for the state
    ''' seen at the last message, not a fresh one.
    ''' </summary>
    Private lToolState As Long = -1
    ''' <summary>
    ''' Set to the current CAD tool id on each CADNewMessage that gets past the select-flag check.
    ''' </summary>
    Private lToolID As Long = 0
    ''' <summary>
    ''' Scratch entity kind shared by several branches; kinds 1 and 8 are the only ones broken (line
    ''' or text per the comments below) and 14 is refused as a group.
    ''' </summary>
    Private lKind As Long = -1
    ''' <summary>
    ''' Scratch handle advanced by FirstSelected and NextSelected while walking the selection; it is
    ''' module level, so each walk restarts it through FirstSelected.
    ''' </summary>
    Private lEHandle As Long = -1

    ''' <summary>
    ''' Handles one click at drawing coordinates (X, Y) by branching on glCurrUserTool and then on
    ''' glClickCount; each step stores the point, does its work and sets the count the next click
    ''' will see. Most tools end with glClickCount and glToolID both set to 0 so the next click
    ''' starts over; 2082, 2131, 2182, 2240 and 2243 reset only the counter.
    ''' </summary>
    Friend Sub CADMouseDown(ByVal X As Double, ByVal Y As Double)
        Try
            Dim p0 As Point2d
            Dim p1 As Point2d
            Dim dpSEPt As System.Drawing.Point
            Dim Pt2D0 As Point2d
            Dim Pt2D1 As Point2d
            ' Padding added to a frame's size when the docker is sized around fraSE here: 35 high
            ' and 15 wide, or 75 and 40 with the "Metropolis" skin, matching ShowDocker.
            Dim iHgt As Integer = 35
            Dim iWid As Integer = 15
            Dim r As Boolean

            Select Case udtGlobal.SkinName
                Case "Metropolis"
                    iHgt += 40
                    iWid += 25
                Case Else
            End Select

            ' Top-left offset (4, 4) of fraSE inside the docker form for tools 2053, 2223 and
            ' 2226.
            dpSEPt.X = 4
            dpSEPt.Y = 4

            Select Case glCurrUserTool
                ' Tool 1090 needs one click and no counter: the point is kept and ShowDocker opens
                ' fraSymCreate.
                Case 1090
                    gdpP0.X = X : gdpP0.Y = Y

                    ShowDocker()

                ' Tool 2230 keeps the click and the first selected entity handle in glEHandle0,
                ' then opens fraSQ; the next click resets the tool.
                Case 2230
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        r = gActiveCAD.FirstSelected(glEHandle0)
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1302
                        ShowDocker()

                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0

                    End If

                ' Tool 2002 aligns the selection from two clicks; a third click resets.
                Case 2002
                    If glClickCount = 0 Then
                        gdpAlignPt0.X = X : gdpAlignPt0.Y = Y
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str106 'Please select second point.

                    ElseIf glClickCount = 1 Then
                        gdpAlignPt1.X = X : gdpAlignPt1.Y = Y
                        glClickCount = 2

                        'Sets 2nd point when not selected
                        gdpAlignPt3.X = gdpAlignPt0.X - 1 : gdpAlignPt3.Y = gdpAlignPt0.Y
                        ' The second pair is the first click and gdpAlignPt3, one unit to its
                        ' left, so it describes a horizontal direction through the first click; a
                        ' first click at (10, 5) gives gdpAlignPt3 = (9, 5).
                        AlignSelectedBP(gdpAlignPt0, gdpAlignPt1, gdpAlignPt0, gdpAlignPt3)

                        ' Set only after AlignSelectedBP returns, so a failed alignment leaves
                        ' these markers unchanged.
                        gbUnAlignSelected = True
                        glPrevAlignTool = 2002

                        gActiveCAD.RedrawTool()
                    ElseIf glClickCount = 2 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2001 collects P0 and P1 as the first pair and P2 and P3 as the second; the
                ' fourth click aligns with them, redraws and zooms to all, and the fifth resets.
                Case 2001
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str102 'Please select second point.

                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str103 'Please select third point.

                    ElseIf glClickCount = 2 Then
                        gdpP2.X = X : gdpP2.Y = Y
                        glClickCount = 3
                        frmMain.lblCmd.Text = My.Resources.str104
                    ElseIf glClickCount = 3 Then
                        gdpP3.X = X : gdpP3.Y = Y
                        glClickCount = 4

                        AlignSelectedBP(gdpP0, gdpP1, gdpP2, gdpP3)
                        gActiveCAD.RedrawTool()
                        gActiveCAD.DelayZoomAllTool(1)

                    ElseIf glClickCount = 4 Then
                        glClickCount = 0
                        glToolID = 0

                    End If

                Case 2003
                    If glClickCount = 0 Then
                        gdpAlignPt0.X = X : gdpAlignPt0.Y = Y
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str108 'Please select second point along Y axis.

                    ElseIf glClickCount = 1 Then
                        gdpAlignPt1.X = X : gdpAlignPt1.Y = Y

                        'Sets 2nd point when not selected
                        gdpAlignPt3.X = gdpAlignPt0.X : gdpAlignPt3.Y = gdpAlignPt0.Y + 1
                        ' As in 2002, but gdpAlignPt3 is one unit above the first click, a
                        ' vertical direction: a first click at (10, 5) gives (10, 6).
                        AlignSelectedBP(gdpAlignPt0, gdpAlignPt1, gdpAlignPt0, gdpAlignPt3)

                        gbUnAlignSelected = True
                        glPrevAlignTool = 2003
                        gActiveCAD.RedrawTool()
                        ' The counter moves to 2 only after the alignment, so if AlignSelectedBP
                        ' throws, the handler runs with the count still 1 and the next click
                        ' repeats this step.
                        glClickCount = 2
                    ElseIf glClickCount = 2 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2053: click 1 breaks lines and text at the click, click 2 adds a line from
                ' it, clicks 3 and 4 collect points and the fourth opens fraSE, and click 5
                ' resets.
                Case 2053
                    If (glClickCount = 0) Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)

                        lKind = gActiveCAD.GetKind(glEHandle0)
                        If (lKind <> 1) Or (lKind <> 8) Then
                            ' A 2 by 2 box centred on the click, e.g. (9, 4) to (11, 6) for a
                            ' click at (10, 5), is crossing-selected so entities passing the point
                            ' become the selection walked below.
                            p0.X = gdpP0.X - 1 : p0.Y = gdpP0.Y - 1
                            p1.X = gdpP0.X + 1 : p1.Y = gdpP0.Y + 1
                            SelectCrossingBP(p0, p1)
                        End If

                        r = gActiveCAD.First(lEHandle)

                        ' The loop test always uses the result of NextSelected, because the
                        ' BreakEntityBP result put into r is overwritten before the test.
                        r = gActiveCAD.FirstSelected(lEHandle)
                        Do While r
                            lKind = gActiveCAD.GetKind(lEHandle)

                            'Check for a line or text
                            If (lKind = 1) Or (lKind = 8) Then
                                ' A qualifying entity is broken at the single point gdpP0, given
                                ' as both ends of the break; other kinds stay as they are.
                                r = BreakEntityBP(lEHandle, gdpP0, gdpP0)
                            End If

                            r = gActiveCAD.NextSelected(lEHandle)
                        Loop

                        ' Clearing the crossing selection leaves nothing selected for the
                        ' following steps.
                        r = gActiveCAD.DeSelectAll()
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str401
                    ElseIf (glClickCount = 1) Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str402
                        ' The new line runs from the first click, where entities were just split,
                        ' to the second click.
                        AddLineBP(gdpP0, gdpP1)
                    ElseIf (glClickCount = 2) Then
                        gdpP2.X = X : gdpP2.Y = Y
                        glClickCount = 3
                        frmMain.lblCmd.Text = My.Resources.str403
                    ElseIf (glClickCount = 3) Then
                        gdpP3.X = X : gdpP3.Y = Y
                        frmMain.lblCmd.Text = My.Resources.str404
                        ' fraSE is shown directly rather than through ShowDocker, which maps 2053
                        ' to fraDT; the form is sized to the frame plus the skin padding and the
                        ' frame is placed at (4, 4).
                        frmDocker.Height = frmDocker.fraSE.Height + iHgt : frmDocker.Width = frmDocker.fraSE.Width + iWid
                        frmDocker.fraSE.Location = dpSEPt
                        frmDocker.fraSE.Visible = True
                        frmDocker.Show()
                        glClickCount = 4
                    ElseIf (glClickCount = 4) Then
                        glClickCount = 0
                        glToolID = 0

                    End If

                    ' Runs after every click of tool 2053, whichever step ran.
                    gActiveCAD.RedrawTool()

                ' Tool 2082 picks one entity per click with FindEntityBP, into glEHandle0,
                ' glEHandle1 and glEHandle2 in turn.
                Case 2082
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str451
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glEHandle1 = FindEntityBP(gdpP1)
                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str452
                    ElseIf glClickCount = 2 Then
                        gdpP2.X = X : gdpP2.Y = Y
                        glEHandle2 = FindEntityBP(gdpP2)
                        glClickCount = 3
                        frmMain.lblCmd.Text = My.Resources.str453
                        ' After fraFD opens the counter returns straight to 0, so the value 3 just
                        ' set is never seen by another click and the next click starts a new first
                        ' pick; glToolID is left as it is.
                        ShowDocker()
                        glClickCount = 0
                    End If

                ' Tool 2121 keeps the click and the first selected handle in glEHandle0, then
                ' opens fraLP filled with the previous locate distance.
                Case 2121
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y

                        r = gActiveCAD.FirstSelected(glEHandle0)
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str712
                        ShowDocker()
                    ElseIf glClickCount = 1 Then

                        glClickCount = 0
                        glToolID = 0

                    End If

                ' Tool 2131 picks three entities and then a fourth point, which opens fraMD and
                ' returns the counter to 0.
                Case 2131
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str801
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glEHandle1 = FindEntityBP(gdpP1)
                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str802
                    ElseIf glClickCount = 2 Then
                        gdpP2.X = X : gdpP2.Y = Y
                        glEHandle2 = FindEntityBP(gdpP2)
                        glClickCount = 3
                        frmMain.lblCmd.Text = My.Resources.str803
                    ElseIf glClickCount = 3 Then
                        gdpP3.X = X : gdpP3.Y = Y
                        frmMain.lblCmd.Text = My.Resources.str804
                        ShowDocker()
                        glClickCount = 0
                    End If

                ' Tool 2133 mirrors the selection across an entity picked at the click.
                Case 2133
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)
                        lKind = gActiveCAD.GetKind(glEHandle0)
                        'Check for a grouped object
                        If lKind = 14 Then
                            sMsg = "Please ungroup selected objects before mirroring."
                            iResponse = CustomBox(sMsg, 1)
                            glClickCount = 0
                            glToolID = 0
                        Else
                            ' Points 0 and 1 of the picked entity form the mirror axis; the entity
                            ' is marked erased before MirrorSelectedBP runs, then the selection is
                            ' cleared and the view redrawn, and count 1 lets the next click reset.
                            GetPointBP(glEHandle0, 0, p0)
                            GetPointBP(glEHandle0, 1, p1)
                            r = gActiveCAD.SetErased(glEHandle0, True)
                            MirrorSelectedBP(p0, p1, True)
                            glClickCount = 1
                            r = gActiveCAD.DeSelectAll() 'deselect all items
                            gActiveCAD.RedrawTool()
                        End If

                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0

                    End If

                ' Tool 2150 follows the 2121 pattern with the fraNT frame.
                Case 2150
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        r = gActiveCAD.FirstSelected(glEHandle0)
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str910
                        ShowDocker()
                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2182 clears the selection, draws symbols and redraws, leaving the entity
                ' found at the click in glEHandle0; the second click resets only the counter.
                Case 2182
                    If (glClickCount = 0) Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)
                        r = gActiveCAD.DeSelectAll()
                        DrawSymbols()
                        gActiveCAD.RedrawTool()

                        glClickCount = 1
                        frmMain.lblCmd.Text = ""
                    ElseIf (glClickCount = 1) Then
                        glClickCount = 0

                    End If

                ' Tool 2190 takes one point and opens fraRA.
                Case 2190
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1110
                        ShowDocker()

                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2198 takes two points and opens fraRU on the second.
                Case 2198
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1113
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str1114
                        ShowDocker()
                    ElseIf glClickCount = 2 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2231 calls SnapMidTwoPts on the second click, after gdpP0 and gdpP1 are
                ' both set.
                Case 2231
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1296
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glClickCount = 2
                        SnapMidTwoPts()

                    ElseIf glClickCount = 2 Then
                        glClickCount = 0
                        glToolID = 0

                    End If

                ' No geometry here: only the prompt is refreshed from lToolState; a state other
                ' than 1 or 2 leaves the prompt as it was.
                Case 2218
                    Select Case lToolState
                        Case 1
                            frmMain.lblCmd.Text = My.Resources.str1236

                        Case 2
                            frmMain.lblCmd.Text = My.Resources.str1237

                    End Select

                ' Tool 2223 breaks entities at both ends of a picked entity: points 0 and 1 for
                ' kind 1, points 0 and 2 for kind 8.
                Case 2223
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y
                        glEHandle0 = FindEntityBP(gdpP0)

                        lKind = gActiveCAD.GetKind(glEHandle0)
                        If lKind = 1 Then
                            GetPointBP(glEHandle0, 0, p0)
                            GetPointBP(glEHandle0, 1, p1)

                            ' A box one unit each side of the first end, e.g. an end at (3, 7)
                            ' gives (2, 6) to (4, 8).
                            Pt2D0.X = p0.X - 1
                            Pt2D0.Y = p0.Y - 1
                            Pt2D1.X = p0.X + 1
                            Pt2D1.Y = p0.Y + 1

                            SelectCrossingBP(Pt2D0, Pt2D1)

                            r = gActiveCAD.First(lEHandle)

                            r = gActiveCAD.FirstSelected(lEHandle)
                            Do While r
                                lKind = gActiveCAD.GetKind(lEHandle)

                                'Check for a line or text
                                If (lKind = 1) Or (lKind = 8) Then
                                    ' Every line or text crossing the box is broken at the exact
                                    ' end point p0, not at the click.
                                    r = BreakEntityBP(lEHandle, p0, p0)
                                End If

                                r = gActiveCAD.NextSelected(lEHandle)
                            Loop

                            ' The same select-and-break pass is repeated around the second end p1.
                            Pt2D0.X = p1.X - 1
                            Pt2D0.Y = p1.Y - 1
                            Pt2D1.X = p1.X + 1
                            Pt2D1.Y = p1.Y + 1

                            SelectCrossingBP(Pt2D0, Pt2D1)
                            r = gActiveCAD.First(lEHandle)

                            r = gActiveCAD.FirstSelected(lEHandle)
                            Do While r
                                lKind = gActiveCAD.GetKind(lEHandle)

                                'Check for a line or text
                                If (lKind = 1) Or (lKind = 8) Then
                                    r = BreakEntityBP(lEHandle, p1, p1)
                                End If

                                r = gActiveCAD.NextSelected(lEHandle)
                            Loop

                        ElseIf lKind = 8 Then
                            ' For kind 8 the second end is point index 2 instead of 1; otherwise
                            ' both passes match the line case.
                            GetPointBP(glEHandle0, 0, p0)
                            GetPointBP(glEHandle0, 2, p1)

                            Pt2D0.X = p0.X - 1
                            Pt2D0.Y = p0.Y - 1
                            Pt2D1.X = p0.X + 1
                            Pt2D1.Y = p0.Y + 1

                            SelectCrossingBP(Pt2D0, Pt2D1)

                            r = gActiveCAD.First(lEHandle)

                            r = gActiveCAD.FirstSelected(lEHandle)
                            Do While r
                                lKind = gActiveCAD.GetKind(lEHandle)

                                'Check for a line or text
                                If (lKind = 1) Or (lKind = 8) Then
                                    r = BreakEntityBP(lEHandle, p0, p0)
                                End If

                                r = gActiveCAD.NextSelected(lEHandle)
                            Loop

                            Pt2D0.X = p1.X - 1
                            Pt2D0.Y = p1.Y - 1
                            Pt2D1.X = p1.X + 1
                            Pt2D1.Y = p1.Y + 1

                            SelectCrossingBP(Pt2D0, Pt2D1)

                            r = gActiveCAD.First(lEHandle)

                            r = gActiveCAD.FirstSelected(lEHandle)
                            Do While r
                                lKind = gActiveCAD.GetKind(lEHandle)

                                'Check for a line or text
                                If (lKind = 1) Or (lKind = 8) Then
                                    r = BreakEntityBP(lEHandle, p1, p1)
                                End If

                                r = gActiveCAD.NextSelected(lEHandle)
                            Loop

                        End If

                        ' Any other kind skips both passes but still gets here, so fraSE opens and
                        ' the counter goes to 1 even when nothing was broken.
                        r = gActiveCAD.DeSelectAll()

                        frmMain.lblCmd.Text = My.Resources.str1251

                        frmDocker.Height = frmDocker.fraSE.Height + iHgt : frmDocker.Width = frmDocker.fraSE.Width + iWid
                        frmDocker.fraSE.Location = dpSEPt
                        frmDocker.Text = My.Resources.str11104
                        frmDocker.fraSE.Visible = True
                        frmDocker.Show()
                        glClickCount = 1
                    ElseIf glClickCount = 1 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2226 breaks at two separate clicks with a tighter box of 0.25 each side,
                ' e.g. a click at (10, 5) gives (9.75, 4.75) to (10.25, 5.25), against 1 unit in
                ' 2053 and 2223.
                Case 2226
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y

                        p0.X = gdpP0.X - 0.25
                        p0.Y = gdpP0.Y - 0.25
                        p1.X = gdpP0.X + 0.25
                        p1.Y = gdpP0.Y + 0.25
                        SelectCrossingBP(p0, p1)

                        r = gActiveCAD.First(lEHandle)

                        r = gActiveCAD.FirstSelected(lEHandle)
                        Do While r
                            lKind = gActiveCAD.GetKind(lEHandle)
                            'Check for a line or text
                            If (lKind = 1) Or (lKind = 8) Then
                                r = BreakEntityBP(lEHandle, gdpP0, gdpP0)
                            End If

                            r = gActiveCAD.NextSelected(lEHandle)
                        Loop

                        ' The selection is cleared between the passes so the second click's
                        ' crossing selection starts empty.
                        r = gActiveCAD.DeSelectAll()

                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1241
                    ElseIf glClickCount = 1 Then
                        gdpP1.X = X : gdpP1.Y = Y

                        p0.X = gdpP1.X - 0.25
                        p0.Y = gdpP1.Y - 0.25
                        p1.X = gdpP1.X + 0.25
                        p1.Y = gdpP1.Y + 0.25
                        SelectCrossingBP(p0, p1)

                        r = gActiveCAD.First(lEHandle)

                        r = gActiveCAD.FirstSelected(lEHandle)
                        Do While r
                            lKind = gActiveCAD.GetKind(lEHandle)
                            'Check for a line or text
                            If (lKind = 1) Or (lKind = 8) Then
                                r = BreakEntityBP(lEHandle, gdpP1, gdpP1)
                            End If

                            r = gActiveCAD.NextSelected(lEHandle)
                        Loop

                        r = gActiveCAD.DeSelectAll()

                        ' After the second pass fraSE opens with the str11104 title and count 2,
                        ' so the next click resets.
                        frmMain.lblCmd.Text = My.Resources.str1242
                        frmDocker.Height = frmDocker.fraSE.Height + iHgt : frmDocker.Width = frmDocker.fraSE.Width + iWid
                        frmDocker.fraSE.Location = dpSEPt
                        frmDocker.Text = My.Resources.str11104
                        frmDocker.fraSE.Visible = True
                        frmDocker.Show()
                        glClickCount = 2
                    ElseIf glClickCount = 2 Then
                        glClickCount = 0
                        glToolID = 0
                    End If

                ' Tool 2240: click 1 selects the object at the point, clicks 2 and 3 give the
                ' mirror axis gdpP1 to gdpP2, and click 4 stores gdpP3 and runs the mirror.
                Case 2240
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y

                        SelectObjectBP(gdpP0)

                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1402
                    ElseIf (glClickCount = 1) Then
                        gdpP1.X = X : gdpP1.Y = Y

                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str1403
                    ElseIf (glClickCount = 2) Then
                        gdpP2.X = X : gdpP2.Y = Y
                        glClickCount = 3
                        frmMain.lblCmd.Text = My.Resources.str1404
                    ElseIf (glClickCount = 3) Then
                        gdpP3.X = X : gdpP3.Y = Y

                        ' With nothing selected the fourth click only returns the counter to 0.
                        If gActiveCAD.IsAnythingSelected() Then
                            MirrorSelectedBP(gdpP1, gdpP2, True)
                            ' The last entity in the drawing is taken as the mirrored copy; its
                            ' point 0 then overwrites gdpP0, replacing the first click's point.
                            gActiveCAD.Last(glEHandle0) 'Check which entity was mirrored

                            GetPointBP(glEHandle0, 0, gdpP0)
                            ' If point 0 matches the first axis point at three decimals it is
                            ' taken as lying on the axis and point 1 is read instead; e.g.
                            ' (2.0001, 3) against axis point (2.0004, 3) both round to 2.000.
                            If Round(gdpP0.X, 3) = Round(gdpP1.X, 3) And Round(gdpP0.Y, 3) = Round(gdpP1.Y, 3) Then GetPointBP(glEHandle0, 1, gdpP0)
                            r = gActiveCAD.SetSelected(glEHandle0, True)
                            ' The copy is selected before TrueDart runs; the counter returns to 0
                            ' but glToolID is kept.
                            TrueDart()
                        End If

                        glClickCount = 0
                    End If

                ' Tool 2241 opens the text editor on the first click and sets the count to 1; only
                ' a count of 0 is acted on, so further clicks do nothing until glClickCount
                ' returns to 0.
                Case 2241
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y

                        frmTextEditor.Show()
                        glClickCount = 1
                        frmMain.lblCmd.Text = ""
                    End If

                ' Tool 2243 matches 2240 with one more click: the axis comes from clicks 2 and 3,
                ' and the fifth click stores gdpP4, mirrors and runs TruePleats.
                Case 2243
                    If glClickCount = 0 Then
                        gdpP0.X = X : gdpP0.Y = Y

                        SelectObjectBP(gdpP0)

                        glClickCount = 1
                        frmMain.lblCmd.Text = My.Resources.str1411
                    ElseIf (glClickCount = 1) Then
                        gdpP1.X = X : gdpP1.Y = Y
                        glClickCount = 2
                        frmMain.lblCmd.Text = My.Resources.str1412
                    ElseIf (glClickCount = 2) Then
                        gdpP2.X = X : gdpP2.Y = Y
                        glClickCount = 3
                        frmMain.lblCmd.Text = My.Resources.str1413
                    ElseIf (glClickCount = 3) Then
                        gdpP3.X = X : gdpP3.Y = Y
                        glClickCount = 4
                        frmMain.lblCmd.Text = My.Resources.str1414
                    ElseIf (glClickCount = 4) Then
                        gdpP4.X = X : gdpP4.Y = Y

                        If gActiveCAD.IsAnythingSelected() Then
                            MirrorSelectedBP(gdpP1, gdpP2, True)
                            gActiveCAD.Last(glEHandle0)    'Check which entity was mirrored

                            GetPointBP(glEHandle0, 0, gdpP0)
                            ' This test uses the same 3-decimal rounding as tool 2240. A point
                            ' that differs by 0.0001 counts as equal, and point 1 is taken.
                            If Round(gdpP0.X, 3) = Round(gdpP1.X, 3) And Round(gdpP0.Y, 3) = Round(gdpP1.Y, 3) Then GetPointBP(glEHandle0, 1, gdpP0)
                            gActiveCAD.SetSelected(glEHandle0, True)
                            TruePleats()
                        End If

                        glClickCount = 0
                    End If
            End Select
        Catch ex As Exception
            ' Errors go to GeneralError with this method's name; glClickCount keeps whatever value
            ' was set before the failure.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    'Shows the correct docking window for the selected tool
    Friend Sub ShowDocker()
        ' Shows frmDocker with the frame chosen by glCurrUserTool. Every frame is hidden first so
        ' none from an earlier tool stays visible, the title is reset, and the chosen frame is
        ' placed at (4, 4) with the form sized to it plus padding. A frame 200 high and 300 wide
        ' gives a form 235 by 315, or 275 by 340 with "Metropolis". A tool with no case here shows
        ' the form with every frame hidden.
        Dim dpFormPt As System.Drawing.Point
        Dim iHgt As Integer = 35
        Dim iWid As Integer = 15

        ' The "Metropolis" skin adds 40 to the height padding and 25 to the width padding.
        Select Case udtGlobal.SkinName
            Case "Metropolis"
                iHgt += 40
                iWid += 25
            Case Else
        End Select

        dpFormPt.X = 4 : dpFormPt.Y = 4

        frmDocker.fraSymCreate.Visible = False : frmDocker.fraSymSelect.Visible = False
        frmDocker.fraCH.Visible = False : frmDocker.fraCO.Visible = False : frmDocker.fraDC.Visible = False : frmDocker.fraDT.Visible = False
        frmDocker.fraFD.Visible = False : frmDocker.fraFI.Visible = False : frmDocker.fraGR.Visible = False
        frmDocker.fraLP.Visible = False : frmDocker.fraMA.Visible = False : frmDocker.fraMD.Visible = False : frmDocker.fraMS.Visible = False : frmDocker.fraMT.Visible = False
        frmDocker.fraMX.Visible = False : frmDocker.fraNT.Visible = False : frmDocker.fraOF.Visible = False : frmDocker.fraOM.Visible = False
        frmDocker.fraPS.Visible = False : frmDocker.fraPR.Visible = False : frmDocker.fraRA.Visible = False : frmDocker.fraRC.Visible = False : frmDocker.fraRN.Visible = False
        frmDocker.fraRU.Visible = False : frmDocker.fraSE.Visible = False : frmDocker.fraSF.Visible = False : frmDocker.fraSG.Visible = False : frmDocker.fraSK.Visible = False
        frmDocker.fraSL.Visible = False : frmDocker.fraSS.Visible = False : frmDocker.fraSV.Visible = False
        frmDocker.fraSQ.Visible = False : frmDocker.fraSY.Visible = False : frmDocker.fraSZ.Visible = False

        frmDocker.fraTEChange.Visible = False

        ' Reset on every call; tools 2223 and 2226 set their own title and show fraSE without
        ' calling this method.
        frmDocker.Text = "Pattern Editor"

        Select Case glCurrUserTool
            Case 2032
                frmDocker.Height = frmDocker.fraCH.Height + iHgt : frmDocker.Width = frmDocker.fraCH.Width + iWid
                frmDocker.fraCH.Location = dpFormPt
                frmDocker.fraCH.Visible = True

            Case 2035
                frmDocker.Height = frmDocker.fraCO.Height + iHgt : frmDocker.Width = frmDocker.fraCO.Width + iWid
                frmDocker.fraCO.Location = dpFormPt
                frmDocker.fraCO.Visible = True

            Case 2050
                frmDocker.Height = frmDocker.fraDC.Height + iHgt : frmDocker.Width = frmDocker.fraDC.Width + iWid
                frmDocker.fraDC.Location = dpFormPt
                frmDocker.fraDC.Visible = True

            Case 2053
                frmDocker.Height = frmDocker.fraDT.Height + iHgt : frmDocker.Width = frmDocker.fraDT.Width + iWid
                frmDocker.fraDT.Location = dpFormPt
                frmDocker.fraDT.Visible = True

            Case 2082
                frmDocker.Height = frmDocker.fraFD.Height + iHgt : frmDocker.Width = frmDocker.fraFD.Width + iWid
                frmDocker.fraFD.Location = dpFormPt
                frmDocker.fraFD.Visible = True

            Case 1062
                frmDocker.Height = frmDocker.fraFI.Height + iHgt : frmDocker.Width = frmDocker.fraFI.Width + iWid
                frmDocker.fraFI.Location = dpFormPt
                frmDocker.fraFI.Visible = True

            Case 1063
                frmDocker.Height = frmDocker.fraGR.Height + iHgt : frmDocker.Width = frmDocker.fraGR.Width + iWid
                frmDocker.fraGR.Location = dpFormPt
                frmDocker.fraGR.Visible = True

            Case 2121
                frmDocker.Height = frmDocker.fraLP.Height + iHgt : frmDocker.Width = frmDocker.fraLP.Width + iWid
                frmDocker.fraLP.Location = dpFormPt
                frmDocker.fraLP.Visible = True
                ' fraLP is filled with the last locate distance via CStr; 2160 fills fraOF from
                ' gdPrevOffsetDist in the same way.
                frmDocker.txtLP0.Text = CStr(gdPrevLocateDist)

            Case 2130
                frmDocker.Height = frmDocker.fraMA.Height + iHgt : frmDocker.Width = frmDocker.fraMA.Width + iWid
                frmDocker.fraMA.Location = dpFormPt
                frmDocker.fraMA.Visible = True

            Case 2131
                frmDocker.Height = frmDocker.fraMD.Height + iHgt : frmDocker.Width = frmDocker.fraMD.Width + iWid
                frmDocker.fraMD.Location = dpFormPt
                frmDocker.fraMD.Visible = True

            Case 2136
                frmDocker.Height = frmDocker.fraMS.Height + iHgt : frmDocker.Width = frmDocker.fraMS.Width + iWid
                frmDocker.fraMS.Location = dpFormPt
                frmDocker.fraMS.Visible = True

            Case 2137
                frmDocker.Height = frmDocker.fraMT.Height + iHgt : frmDocker.Width = frmDocker.fraMT.Width + iWid
                frmDocker.fraMT.Location = dpFormPt
                frmDocker.fraMT.Visible = True

            Case 2138
                frmDocker.Height = frmDocker.fraMX.Height + iHgt : frmDocker.Width = frmDocker.fraMX.Width + iWid
                frmDocker.fraMX.Location = dpFormPt
                frmDocker.fraMX.Visible = True

            Case 2150
                frmDocker.Height = frmDocker.fraNT.Height + iHgt : frmDocker.Width = frmDocker.fraNT.Width + iWid
                frmDocker.fraNT.Location = dpFormPt
                frmDocker.fraNT.Visible = True

            Case 2160
                frmDocker.Height = frmDocker.fraOF.Height + iHgt : frmDocker.Width = frmDocker.fraOF.Width + iWid
                frmDocker.fraOF.Location = dpFormPt
                frmDocker.fraOF.Visible = True
                frmDocker.txtOF.Text = CStr(gdPrevOffsetDist)

            Case 2162
                frmDocker.Height = frmDocker.fraOM.Height + iHgt : frmDocker.Width = frmDocker.fraOM.Width + iWid
                frmDocker.fraOM.Location = dpFormPt
                frmDocker.fraOM.Visible = True

            Case 2164
                frmDocker.Height = frmDocker.fraPR.Height + iHgt : frmDocker.Width = frmDocker.fraPR.Width + iWid
                frmDocker.fraPR.Location = dpFormPt
                frmDocker.fraPR.Visible = True

            Case 2182
                frmDocker.Height = frmDocker.fraPS.Height + iHgt : frmDocker.Width = frmDocker.fraPS.Width + iWid
                frmDocker.fraPS.Location = dpFormPt
                frmDocker.fraPS.Visible = True
                ' For 2182, LoadSymbols runs after the frame is made visible.
                LoadSymbols()

            Case 2190
                frmDocker.Height = frmDocker.fraRA.Height + iHgt : frmDocker.Width = frmDocker.fraRA.Width + iWid
                frmDocker.fraRA.Location = dpFormPt
                frmDocker.fraRA.Visible = True

            Case 2041
                frmDocker.Height = frmDocker.fraRC.Height + iHgt : frmDocker.Width = frmDocker.fraRC.Width + iWid
                frmDocker.fraRC.Location = dpFormPt
                frmDocker.fraRC.Visible = True

            Case 2195
                frmDocker.Height = frmDocker.fraRN.Height + iHgt : frmDocker.Width = frmDocker.fraRN.Width + iWid
                frmDocker.fraRN.Location = dpFormPt
                frmDocker.fraRN.Visible = True

            Case 2198
                frmDocker.Height = frmDocker.fraRU.Height + iHgt : frmDocker.Width = frmDocker.fraRU.Width + iWid
                frmDocker.fraRU.Location = dpFormPt
                frmDocker.fraRU.Visible = True

            Case 2214
                frmDocker.Height = frmDocker.fraSF.Height + iHgt : frmDocker.Width = frmDocker.fraSF.Width + iWid
                frmDocker.fraSF.Location = dpFormPt
                frmDocker.fraSF.Visible = True

            Case 2215
                frmDocker.Height = frmDocker.fraSG.Height + iHgt : frmDocker.Width = frmDocker.fraSG.Width + iWid
                frmDocker.fraSG.Location = dpFormPt
                frmDocker.fraSG.Visible = True

            Case 2218
                frmDocker.Height = frmDocker.fraSK.Height + iHgt : frmDocker.Width = frmDocker.fraSK.Width + iWid
                frmDocker.fraSK.Location = dpFormPt
                frmDocker.fraSK.Visible = True

            Case 2219
                frmDocker.Height = frmDocker.fraSL.Height + iHgt : frmDocker.Width = frmDocker.fraSL.Width + iWid
                frmDocker.fraSL.Location = dpFormPt
                frmDocker.fraSL.Visible = True

            Case 2223
                frmDocker.Height = frmDocker.fraSS.Height + iHgt : frmDocker.Width = frmDocker.fraSS.Width + iWid
                frmDocker.fraSS.Location = dpFormPt
                frmDocker.fraSS.Visible = True

            Case 2226
                frmDocker.Height = frmDocker.fraSV.Height + iHgt : frmDocker.Width = frmDocker.fraSV.Width + iWid
                frmDocker.fraSV.Location = dpFormPt
                frmDocker.fraSV.Visible = True

            Case 2230
                frmDocker.Height = frmDocker.fraSQ.Height + iHgt : frmDocker.Width = frmDocker.fraSQ.Width + iWid
                frmDocker.fraSQ.Location = dpFormPt
                frmDocker.fraSQ.Visible = True

            Case 1067
                frmDocker.Height = frmDocker.fraSymSelect.Height + iHgt : frmDocker.Width = frmDocker.fraSymSelect.Width + iWid
                frmDocker.fraSymSelect.Location = dpFormPt
                frmDocker.fraSymSelect.Visible = True

            Case 1090
                frmDocker.Height = frmDocker.fraSymCreate.Height + iHgt : frmDocker.Width = frmDocker.fraSymCreate.Width + iWid
                frmDocker.fraSymCreate.Location = dpFormPt
                frmDocker.fraSymCreate.Visible = True

            Case 2228
                frmDocker.Height = frmDocker.fraSY.Height + iHgt : frmDocker.Width = frmDocker.fraSY.Width + iWid
                frmDocker.fraSY.Location = dpFormPt
                frmDocker.fraSY.Visible = True

            Case 2229
                frmDocker.Height = frmDocker.fraSZ.Height + iHgt : frmDocker.Width = frmDocker.fraSZ.Width + iWid
                frmDocker.fraSZ.Location = dpFormPt
                frmDocker.fraSZ.Visible = True

            Case 1048
                frmDocker.Height = frmDocker.fraTEChange.Height + iHgt : frmDocker.Width = frmDocker.fraTEChange.Width + iWid
                frmDocker.fraTEChange.Location = dpFormPt
                frmDocker.fraTEChange.Visible = True

        End Select

        ' Show is called for every tool, including one that matched no case.
        frmDocker.Show()

    End Sub

    'Closes the docker window
    Friend Sub CloseDocker()
        ' Ends use of the docker. It saves its location, clears the prompt and selection filter,
        ' ends the current tool, disposes the form, then clears the selection and filter in the
        ' CAD control and redraws.
        Dim r As Boolean = False

        Try
            gbShowDocker = False
            ' The location is stored into udtGlobal before UpdateSettings runs so the saved
            ' settings include it.
            udtGlobal.formDockerPt = frmDocker.Location
            Settings.UpdateSettings()
            frmMain.lblCmd.Text = ""

            ' -1 for each numeric criterion and Nothing for the colour reset every SelFilter
            ' field.
            SelFilter.Width = -1 : SelFilter.Style = -1 : SelFilter.Color = Nothing : SelFilter.Layer = -1 : SelFilter.Kind = -1

            Select Case glCurrUserTool
                ' For these tools the pending CAD operation is aborted and the id kept in
                ' glPrevUserTool; 2136 also clears the command and aborts the CAD tool; any other
                ' tool is just cleared.
                Case 2053, 2082, 2121, 2131, 2150, 2223, 2226, 2240, 2241, 2243
                    gActiveCAD.AbortOperation()
                    glPrevUserTool = glCurrUserTool
                    glCurrUserTool = 0
                Case 2136
                    gActiveCAD.AbortOperation()
                    gActiveCAD.ClearCommand()
                    gActiveCAD.AbortTool()
                    gActiveCAD.RedrawTool()
                    glCurrUserTool = 0
                Case Else
                    glCurrUserTool = 0
            End Select

            ' Settings are saved a second time, now after glCurrUserTool has been changed.
            Settings.UpdateSettings()

            gbShowDocker = False
            ' Disposed rather than hidden; through the default form instance, the next use of
            ' frmDocker, as in ShowDocker, gets a new form whose fields are filled afresh.
            frmDocker.Dispose()

            r = gActiveCAD.DeSelectAll()
            ' The CAD selection filter is switched off once SelFilter has been reset.
            gActiveCAD.SetSelectionFilterActive(False)
            gActiveCAD.RedrawTool()

        Catch ex As Exception
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Keeps the command prompt in step with the CAD control's own tool state.
    ''' </summary>
    Friend Sub CADNewMessage()
        '** Checks if the SelectPoint is activated
        If gbSelectFlag Then
            ' The select flag suppresses one event and is cleared here, so whichever of
            ' CADNewMessage and CADToolComplete runs first uses it up.
            gbSelectFlag = False
            Exit Sub
        End If

        ' Both fields are refreshed on every message that passes the flag; CADMouseDown's 2218
        ' branch depends on lToolState.
        lToolID = gActiveCAD.GetCurrentToolId()
        lToolState = gActiveCAD.GetCurrentToolState()

        '** If Zoom Tool is active then exit sub
        Select Case glCurrZoomTool
            ' Zoom tool 2273 in state 1 shows its prompt and exits, so no user-tool prompt below
            ' replaces it; other states fall through.
            Case 2273
                lToolState = gActiveCAD.GetCurrentToolState()
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1601  'Press the mouse button and drag towards the object to make larger.
                        Exit Sub
                End Select
        End Select

        ' Each case maps the CAD tool state to a resource prompt; a state without a case leaves
        ' the text unchanged.
        Select Case glCurrUserTool

            Case 2004
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str121 'Please select the first point.

                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str122 'Please select the second point.

                End Select

            Case 2020
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str201 'Please select the first point.

                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str202 'Please select the second point.

                End Select

            Case 2033
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str311 'Please select the first point.

                End Select

            Case 2040
                Select Case lToolState
                    Case 0
                        frmMain.lblCmd.Text = My.Resources.str315
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str316
                End Select

            Case 2035
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str321 'Select 2nd point.
                End Select

            Case 2031
                Select Case lToolState
                    Case 0
                        frmMain.lblCmd.Text = My.Resources.str3151 'Select 1st point of mirror line.
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str3161 'Select 2nd point of mirror line.
                End Select

            Case 2039
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str332
                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str331
                End Select

            Case 2110
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str501 'Please select the first point.

                End Select

            Case 2120
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str701 'Select 1st point.
                End Select

            Case 2130
                ' Select Case True with equality tests picks the same branch a plain Select Case
                ' lToolState would.
                Select Case True
                    Case lToolState = 1
                        frmMain.lblCmd.Text = My.Resources.str825
                    Case lToolState = 2
                        frmMain.lblCmd.Text = My.Resources.str827
                End Select

            Case 2135
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str751
                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str752
                End Select

            Case 2137
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str832
                End Select

            Case 2138
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str821
                End Select

            Case 2181
                Select Case lToolState
                    Case 0
                        frmMain.lblCmd.Text = My.Resources.str11149
                End Select

            Case 2192
                ' For 2192 the CAD tool id is copied into glToolID, which CADToolComplete compares
                ' with CmdID for tools outside its explicit lists.
                glToolID = gActiveCAD.GetCurrentToolId()
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1101
                End Select

            Case 2195
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1122 ' "Select 2nd point"
                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str1123 ' "Select 3rd point"
                End Select

            Case 2194

                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1117
                End Select

            Case 2212
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1221 'Select pleat location
                End Select

            Case 2218
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1236 'Select Point on text to snap.
                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str1237 'Select First Point or Object.
                End Select

            Case 2222
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1291
                    Case 2
                        frmMain.lblCmd.Text = My.Resources.str1292 'Picking Second Point.
                End Select

            Case 2273
                Select Case lToolState
                    Case 1
                        frmMain.lblCmd.Text = My.Resources.str1601
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Runs when the CAD control reports a finished command CmdID. Nothing happens while
    ''' gbDockerSelect is set, and a pending select flag uses up the event. The zoom and snap checks
    ''' do not exit, so one event can end several tools. E.g. CmdID 2221 with glCurrSnapTool 2221
    ''' and glCurrUserTool 2001 clears the snap tool and also moves 2001 into glPrevUserTool.
    ''' </summary>
    Friend Sub CADToolComplete(ByVal CmdID As Integer)
        Try
            Dim r As Boolean = False

            '** Checks if the SelectPoint is activated
            If Not gbDockerSelect Then
                If gbSelectFlag Then
                    gbSelectFlag = False
                Else
                    Select Case glCurrZoomTool
                        Case 2273
                            If CmdID = glCurrZoomTool Then
                                frmMain.lblCmd.Text = ""
                                glCurrZoomTool = 0
                            End If
                    End Select

                    Select Case glCurrSnapTool
                        Case 2220, 2221, 2222
                            If CmdID = glCurrSnapTool Then
                                frmMain.lblCmd.Text = ""
                                glCurrSnapTool = 0
                            End If
                    End Select


                    Select Case glCurrUserTool
                        ' These tools end on any completion, whatever CmdID is, and the docker is
                        ' left open.
                        Case 1090, 2001, 2053, 2121, 2130, 2131, 2182, 2190, 2198, 2223, 2226, 2229, 2230, 2240, 2243

                            glPrevUserTool = glCurrUserTool
                            glCurrUserTool = 0
                        ' 2136 also aborts the CAD operation and tool, clears the selection and
                        ' command, and blanks the prompt.
                        Case 2136
                            gActiveCAD.AbortOperation()
                            r = gActiveCAD.DeSelectAll()
                            gActiveCAD.ClearCommand()
                            gActiveCAD.AbortTool()
                            gActiveCAD.RedrawTool()

                            frmMain.lblCmd.Text = ""
                            glPrevUserTool = glCurrUserTool
                            glCurrUserTool = 0

                        Case Else

                            ' Other tools end only when CmdID equals glToolID; the reset clicks in
                            ' CADMouseDown set glToolID to 0, so after one of them only a CmdID of
                            ' 0 matches.
                            If CmdID = glToolID Then
                                Settings.UpdateSettings()

                                ' As in CloseDocker, settings are saved before the docker is
                                ' disposed and its flag cleared.
                                frmDocker.Dispose()
                                gbShowDocker = False

                                frmMain.lblCmd.Text = ""
                                gActiveCAD.RedrawTool()

                                glPrevUserTool = glCurrUserTool
                                glCurrUserTool = 0
                            End If
                    End Select
                End If

            End If

        Catch ex As Exception
            ' Errors go to GeneralError with this method's name, leaving any tool state set before
            ' the failure.
            Dim sProcName As String = MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
