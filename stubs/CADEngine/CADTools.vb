' Stand-in for the third-party CAD control CADEngine.NET.CADControl: the interactive tools. They take
' points from mouse clicks (snapped to nearby defining points) or from typed values (a distance or
' x,y typed into the control and sent on Enter), and report through the control's events.
Namespace CADEngine.NET

    Partial Public Class CADControl

        Public Event SelectObjectEvent()
        Public Event DeleteKey()
        Public Event EscapeKey()
        Public Event EnterKey()
        Public Event SpaceBar()
        Public Event NewCommand(id As Integer)
        Public Event ToolComplete(id As Integer)
        Public Event NewCommandLine()
        Public Event NewMessage()
        Public Event UserToolLButtonDown(x As Double, y As Double)
        Public Event XY(x As Double, y As Double)
        Public Event DirectDistance(d As Double)
        Public Event DimDistInput(d As Double)
        Public Event MeasureDistanceToolComplete(dist As Double)
        Public Event MeasureDistanceSegmentLength(dist As Double)
        Public Event MeasureAngleToolComplete(angle As Double)
        Public Event ToolMeasureXYComplete(x As Double, y As Double)

        ' Command ids of the tools (the ids the host programs use for the same commands).
        Private Const T_AUTOPAN As Integer = 2005, T_ARC As Integer = 2004, T_BREAK As Integer = 2020, T_CURVE As Integer = 2031
        Private Const T_COPY As Integer = 2032, T_CIRCLE As Integer = 2033, T_PARABOLA As Integer = 2039, T_CLINE As Integer = 2040
        Private Const T_ERASE As Integer = 2070, T_TRIM As Integer = 2110, T_LINE As Integer = 2120, T_ANGLE As Integer = 2130
        Private Const T_MOVEPT As Integer = 2135, T_DIST As Integer = 2136, T_FILLET As Integer = 2150, T_CHAMFER As Integer = 2151
        Private Const T_OFFSET As Integer = 2160, T_RADCOPY As Integer = 2170, T_POINT As Integer = 2181, T_RECT As Integer = 2192
        Private Const T_ROTATE As Integer = 2194, T_SELECT As Integer = 2210, T_SELWIN As Integer = 2211, T_SELCROSS As Integer = 2212
        Private Const T_SELADJ As Integer = 2213, T_LINDIM As Integer = 2218, T_SNAPOBJ As Integer = 2220, T_SNAPMID As Integer = 2221
        Private Const T_ZOOMWIN As Integer = 2273

        Private mToolId As Integer
        Private mUserTool As Boolean
        Private mPts As New List(Of DPt)
        Private mPickH As Long = -1
        Private mPickIdx As Integer = -1
        Private mPrompt As String = ""
        Private mTyped As String = ""
        Private mSnap As Integer
        Private mMouse As DPt
        Private mDown As Point
        Private mDragging As Boolean
        Private mMoving As Boolean
        Private mMoveFrom As DPt
        Private mIgnoreMouse As Integer
        Private mNumCopies As Integer = 1
        Private mFilletR As Double, mCham1 As Double, mCham2 As Double
        Private mRadN As Integer = 1, mRadSpan As Double = 360
        Private mOffset As Double
        Private mUseDialogs As Boolean = True
        Private mIntercept As Boolean
        Private mJustPlaced As Boolean
        Private mMeasured As Double
        Private mPointPen As CADEntity

        Private Sub StartTool(id As Integer, sPrompt As String, Optional user As Boolean = False)
            mToolId = id : mUserTool = user
            mPts.Clear() : mPickH = -1 : mMeasured = 0
            Prompt(sPrompt)
        End Sub

        Private Sub Prompt(s As String)
            mPrompt = s
            RaiseEvent NewMessage()
        End Sub

        Private Sub Complete()
            Dim id As Integer = mToolId
            mToolId = 0 : mUserTool = False : mPts.Clear() : mPickH = -1
            mPrompt = ""
            Invalidate()
            RaiseEvent ToolComplete(id)
        End Sub

        Public Sub UserTool(id As Integer)
            StartTool(id, "Pick a point", True)
        End Sub

        Public Function GetCurrentToolId() As Long
            Return mToolId
        End Function

        Public Function GetCurrentToolState() As Long
            Return If(mToolId = 0, 0, mPts.Count + If(mPickH > 0, 1, 0) + 1)
        End Function

        Public Sub AbortTool()
            mToolId = 0 : mUserTool = False : mPts.Clear() : mPickH = -1 : mSnap = 0
            mPrompt = "" : mTyped = ""
            Invalidate()
        End Sub

        Public Sub AbortOperation()
            AbortTool()
        End Sub

        Public Sub ClearCommand()
            mTyped = "" : mPrompt = ""
        End Sub

        Public Sub InterceptCommand(intercept As Boolean)
            mIntercept = intercept
        End Sub

        ''' <summary>The text typed into the command line (NewCommandLine tells when it changes).</summary>
        Public Function GetCommandLine() As String
            Return mTyped
        End Function

        ''' <summary>Enter: sends what was typed (x,y or a distance) for the running tool, or ends a tool that
        ''' takes any number of points.</summary>
        Public Sub ProcessEnterKey()
            If mJustPlaced Then mJustPlaced = False : Exit Sub
            If mTyped <> "" Then
                Dim t As String = mTyped
                ' Sent: the mouse message that the host set aside while it was typed is taken again.
                mTyped = "" : mIgnoreMouse = 0
                Dim f() As String = t.Split(","c)
                Dim a, b As Double
                If f.Length = 2 AndAlso Double.TryParse(f(0), Globalization.NumberStyles.Float, Inv, a) AndAlso Double.TryParse(f(1), Globalization.NumberStyles.Float, Inv, b) Then
                    RaiseEvent XY(a, b)
                ElseIf Double.TryParse(t, Globalization.NumberStyles.Float, Inv, a) Then
                    RaiseEvent DirectDistance(a)
                End If
                mJustPlaced = False
                Exit Sub
            End If
            Select Case mToolId
                Case T_CLINE, T_COPY, T_OFFSET, T_ERASE, T_TRIM, T_AUTOPAN
                    Complete()
                Case T_DIST
                    RaiseEvent MeasureDistanceToolComplete(mMeasured)
                    Complete()
            End Select
        End Sub

        ''' <summary>The next point lies distance away from the last point, towards the mouse.</summary>
        Public Sub SetDirectDistancePoint(distance As Double)
            If mPts.Count = 0 Then Exit Sub
            Dim a As DPt = mPts(mPts.Count - 1)
            Dim l As Double = Dist(a, mMouse)
            Dim ux As Double = 1, uy As Double = 0
            If l > 0 Then ux = (mMouse.X - a.X) / l : uy = (mMouse.Y - a.Y) / l
            mJustPlaced = True
            ToolPoint(New DPt(a.X + ux * distance, a.Y + uy * distance))
        End Sub

        Public Sub SetXYPoint(x As Double, y As Double)
            mJustPlaced = True
            ToolPoint(New DPt(x, y))
        End Sub

        Public Sub SetIgnoreNextMouseMessage(n As Integer)
            mIgnoreMouse = n
        End Sub

        Public Sub SetUseToolDialogs(use As Boolean)
            mUseDialogs = use
        End Sub

        Public Sub SetToolNumCopies(n As Integer)
            mNumCopies = Math.Max(1, n)
        End Sub

        Public Sub SetFilletRadius(r As Double)
            mFilletR = r
        End Sub

        Public Sub SetChamferDist1(d As Double)
            mCham1 = d
        End Sub

        Public Sub SetChamferDist2(d As Double)
            mCham2 = d
        End Sub

        Public Sub SetRadCopyNumCopies(n As Integer)
            mRadN = Math.Max(1, n)
        End Sub

        ''' <summary>The angle the radial copies span, in degrees.</summary>
        Public Sub SetRadCopySpanAngle(a As Double)
            mRadSpan = a
        End Sub

        Public Sub LineTool()
            StartTool(T_LINE, "Line: first point")
        End Sub

        Public Sub ContinuousLineTool()
            StartTool(T_CLINE, "Lines: first point (Enter to end)")
        End Sub

        Public Sub ArcTool()
            StartTool(T_ARC, "Arc: start point")
        End Sub

        Public Sub CircleTool()
            StartTool(T_CIRCLE, "Circle: centre")
        End Sub

        Public Sub CurveTool()
            StartTool(T_CURVE, "Curve: start point")
        End Sub

        Public Sub ParabolaTool()
            StartTool(T_PARABOLA, "Parabola: start point")
        End Sub

        Public Sub RectangleTool()
            StartTool(T_RECT, "Rectangle: first corner")
        End Sub

        Public Sub PointTool()
            ' The point takes the layer and pen current now: the host may put others back before the click.
            mPointPen = mDefault.Clone()
            StartTool(T_POINT, "Point: location")
        End Sub

        Public Sub EraseTool()
            If IsAnythingSelected() Then
                StartTool(T_ERASE, "")
                EraseSelected()
                Complete()
            Else
                StartTool(T_ERASE, "Erase: select objects")
            End If
        End Sub

        Public Sub CopyTool()
            StartTool(T_COPY, If(IsAnythingSelected(), "Copy: base point", "Copy: select objects"))
        End Sub

        Public Sub RotateTool()
            StartTool(T_ROTATE, If(IsAnythingSelected(), "Rotate: centre", "Rotate: select objects"))
        End Sub

        Public Sub MovePointTool()
            StartTool(T_MOVEPT, "Move point: pick the point")
        End Sub

        Public Sub TrimTool()
            StartTool(T_TRIM, "Trim: pick the part to remove")
        End Sub

        Public Sub BreakEntityTool()
            StartTool(T_BREAK, "Break: first break point on the object")
        End Sub

        Public Sub FilletTool()
            StartTool(T_FILLET, "Fillet: first line")
        End Sub

        Public Sub ChamferTool()
            StartTool(T_CHAMFER, "Chamfer: first line")
        End Sub

        Public Sub RadialCopyTool()
            StartTool(T_RADCOPY, If(IsAnythingSelected(), "Radial copy: centre", "Radial copy: select objects"))
        End Sub

        Public Sub FixedDistOffsetTool(distance As Double)
            mOffset = distance
            StartTool(T_OFFSET, "Offset: select the object")
        End Sub

        Public Sub MeasureDistanceTool()
            StartTool(T_DIST, "Measure: first point")
        End Sub

        Public Sub MeasureAngleTool()
            StartTool(T_ANGLE, "Angle: first point")
        End Sub

        Public Sub LinDimTool()
            StartTool(T_LINDIM, "Dimension: first point")
        End Sub

        Public Sub SelectionTool()
            StartTool(0, "")
        End Sub

        Public Sub SelectWindowTool()
            StartTool(T_SELWIN, "Window: first corner")
        End Sub

        Public Sub SelectCrossingTool()
            StartTool(T_SELCROSS, "Crossing: first corner")
        End Sub

        Public Sub SelectAdjoiningTool()
            StartTool(T_SELADJ, "Select the first object")
        End Sub

        Public Sub ZoomWindowTool()
            StartTool(T_ZOOMWIN, "Zoom: first corner")
        End Sub

        Public Sub AutoPanTool()
            StartTool(T_AUTOPAN, "Pan: drag the drawing")
        End Sub

        Public Sub SnapMidPointTool()
            mSnap = T_SNAPMID
        End Sub

        Public Sub SnapObjectTool()
            mSnap = T_SNAPOBJ
        End Sub

        ' ---------------------------------------------------------------- points and picks
        ''' <summary>The click point snapped: a one-shot snap, else the nearest defining point within reach.</summary>
        Private Function Snap(p As DPt) As DPt
            Dim tol As Double = PickTolerance()
            Dim h As Long = FindEntity(p.X, p.Y)
            If mSnap <> 0 AndAlso h > 0 Then
                Dim e As CADEntity = Ent(h), mode As Integer = mSnap
                mSnap = 0
                RaiseEvent ToolComplete(mode)
                Dim l As List(Of DPt) = Outline(e)
                If mode = T_SNAPMID AndAlso l.Count > 1 Then Return AlongPolyline(l, PolyLength(l) / 2)
                Return NearestOn(l, p)
            End If
            Dim best As DPt = p, bd As Double = tol
            For Each e As CADEntity In Live()
                If mHidden.Contains(e.Layer) Then Continue For
                For Each q As DPt In e.P
                    If Dist(p, q) < bd Then bd = Dist(p, q) : best = q
                Next
            Next
            Return best
        End Function

        Private Shared Function NearestOn(l As List(Of DPt), p As DPt) As DPt
            Dim best As DPt = p, bd As Double = Double.MaxValue
            For i As Integer = 1 To l.Count - 1
                Dim a As DPt = l(i - 1), b As DPt = l(i)
                Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y, l2 As Double = dx * dx + dy * dy
                Dim t As Double = If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / l2)))
                Dim q As New DPt(a.X + t * dx, a.Y + t * dy)
                If Dist(p, q) < bd Then bd = Dist(p, q) : best = q
            Next
            Return best
        End Function

        ''' <summary>Picks the entity under p for a tool that needs a selection first.</summary>
        Private Function PickSelect(p As DPt) As Boolean
            Dim h As Long = FindEntity(p.X, p.Y)
            If h <= 0 OrElse Not Passes(Ent(h)) Then Return False
            Ent(h).Selected = True
            Invalidate()
            RaiseEvent SelectObjectEvent()
            Return True
        End Function

        ''' <summary>A point given to the running tool, from a click or typed.</summary>
        Friend Sub ToolPoint(p As DPt)
            If mUserTool Then
                RaiseEvent UserToolLButtonDown(p.X, p.Y)
                Exit Sub
            End If
            Select Case mToolId
                Case 0, T_SELECT
                    ClickSelect(p)
                Case T_LINE, T_CIRCLE, T_RECT
                    mPts.Add(p)
                    If mPts.Count = 2 Then
                        Select Case mToolId
                            Case T_LINE : AddLine(mPts(0).X, mPts(0).Y, p.X, p.Y)
                            Case T_CIRCLE : AddCircle(mPts(0).X, mPts(0).Y, p.X, p.Y)
                            Case T_RECT : AddRectangle(mPts(0).X, mPts(0).Y, p.X, p.Y)
                        End Select
                        Complete()
                    Else
                        Prompt("Next point")
                    End If
                Case T_CLINE
                    If mPts.Count > 0 Then AddLine(mPts(mPts.Count - 1).X, mPts(mPts.Count - 1).Y, p.X, p.Y)
                    mPts.Add(p)
                    Prompt("Next point (Enter to end)")
                Case T_ARC, T_CURVE, T_PARABOLA
                    mPts.Add(p)
                    If mPts.Count = 3 Then
                        If mToolId = T_ARC Then
                            AddArc(mPts(0).X, mPts(0).Y, mPts(1).X, mPts(1).Y, p.X, p.Y)
                        Else
                            AddParabola(mPts(0).X, mPts(0).Y, mPts(1).X, mPts(1).Y, p.X, p.Y)
                        End If
                        Complete()
                    Else
                        Prompt(If(mPts.Count = 1, "Point on the curve", "End point"))
                    End If
                Case T_POINT
                    Dim keep As CADEntity = mDefault
                    mDefault = mPointPen
                    AddPoint(p.X, p.Y)
                    mDefault = keep
                    Complete()
                Case T_LINDIM
                    mPts.Add(p)
                    If mPts.Count = 2 Then
                        RaiseEvent DimDistInput(Dist(mPts(0), p))
                        Prompt("Dimension: text position")
                    ElseIf mPts.Count = 3 Then
                        Dim e As CADEntity = NewEntity(Kind.KIND_DIMENSION, mPts(0).X, mPts(0).Y, mPts(1).X, mPts(1).Y, p.X, p.Y)
                        e.Height = mDimHeight
                        e.Text = If(mDimText <> "", mDimText, Dist(mPts(0), mPts(1)).ToString("0.00", Inv))
                        e.Angle = Math.Atan2(mPts(1).Y - mPts(0).Y, mPts(1).X - mPts(0).X)
                        AddEntity(e)
                        Complete()
                    Else
                        Prompt("Dimension: second point")
                    End If
                Case T_ERASE
                    Dim h As Long = FindEntity(p.X, p.Y)
                    If h > 0 AndAlso Passes(Ent(h)) Then SetErased(h, True)
                Case T_COPY, T_ROTATE, T_RADCOPY
                    If Not IsAnythingSelected() Then
                        If PickSelect(p) Then Prompt(If(mToolId = T_COPY, "Copy: base point", If(mToolId = T_ROTATE, "Rotate: centre", "Radial copy: centre")))
                        Exit Sub
                    End If
                    mPts.Add(p)
                    If mToolId = T_RADCOPY Then
                        For i As Integer = 1 To mRadN
                            TransformSelected(Aff.Rotate(p.X, p.Y, ToRadians(mRadSpan) * i / mRadN), True)
                        Next
                        Complete()
                    ElseIf mToolId = T_COPY AndAlso mPts.Count = 2 Then
                        CopySelected(mPts(0).X, mPts(0).Y, p.X, p.Y, mNumCopies)
                        mPts.RemoveAt(1)
                        Prompt("Copy: next point (Esc when done)")
                    ElseIf mToolId = T_ROTATE AndAlso mPts.Count = 3 Then
                        Dim c As DPt = mPts(0)
                        RotateSelected(c.X, c.Y, Math.Atan2(p.Y - c.Y, p.X - c.X) - Math.Atan2(mPts(1).Y - c.Y, mPts(1).X - c.X))
                        Complete()
                    Else
                        Prompt("Next point")
                    End If
                Case T_MOVEPT
                    If mPickH <= 0 Then
                        Dim bd As Double = PickTolerance() * 2
                        For Each e As CADEntity In Live()
                            If mLocked.Contains(e.Layer) OrElse mHidden.Contains(e.Layer) Then Continue For
                            For i As Integer = 0 To e.P.Count - 1
                                If Dist(e.P(i), p) < bd Then bd = Dist(e.P(i), p) : mPickH = e.Handle : mPickIdx = i
                            Next
                        Next
                        If mPickH > 0 Then Prompt("Move point: new location")
                    Else
                        SetPoint(mPickH, mPickIdx, p.X, p.Y)
                        Complete()
                    End If
                Case T_TRIM
                    Dim h As Long = FindEntity(p.X, p.Y)
                    If h > 0 AndAlso Passes(Ent(h)) Then Trim(Ent(h), p)
                Case T_BREAK
                    If mPickH <= 0 Then
                        mPickH = FindEntity(p.X, p.Y)
                        If mPickH > 0 Then mPts.Add(p) : Prompt("Break: second point")
                    Else
                        BreakEntity(mPickH, mPts(0).X, mPts(0).Y, p.X, p.Y)
                        Complete()
                    End If
                Case T_FILLET, T_CHAMFER
                    Dim h As Long = FindEntity(p.X, p.Y)
                    If h <= 0 OrElse Ent(h).Kind <> Kind.KIND_LINE Then Exit Sub
                    If mPickH <= 0 Then
                        mPickH = h : mPts.Add(p) : Prompt("Second line")
                    ElseIf h <> mPickH Then
                        Corner(Ent(mPickH), mPts(0), Ent(h), p)
                        Complete()
                    End If
                Case T_OFFSET
                    If mPickH <= 0 Then
                        mPickH = FindEntity(p.X, p.Y)
                        If mPickH > 0 Then Prompt("Offset: side to offset to")
                    Else
                        OffsetEntity(Ent(mPickH), p)
                        mPickH = -1
                        Prompt("Offset: select the object (Esc to end)")
                    End If
                Case T_DIST
                    RaiseEvent ToolMeasureXYComplete(p.X, p.Y)
                    If mPts.Count > 0 Then
                        Dim d As Double = Dist(mPts(mPts.Count - 1), p)
                        mMeasured += d
                        RaiseEvent MeasureDistanceSegmentLength(d)
                    End If
                    mPts.Add(p)
                    Prompt("Measure: next point (Enter to end)")
                Case T_ANGLE
                    mPts.Add(p)
                    If mPts.Count = 3 Then
                        Dim v As DPt = mPts(1)
                        Dim a As Double = Math.Abs(Math.Atan2(mPts(0).Y - v.Y, mPts(0).X - v.X) - Math.Atan2(p.Y - v.Y, p.X - v.X))
                        If a > Math.PI Then a = 2 * Math.PI - a
                        RaiseEvent MeasureAngleToolComplete(a)
                        Complete()
                    Else
                        Prompt(If(mPts.Count = 1, "Angle: vertex", "Angle: second point"))
                    End If
                Case T_SELWIN, T_SELCROSS, T_ZOOMWIN
                    mPts.Add(p)
                    If mPts.Count = 2 Then
                        If mToolId = T_ZOOMWIN Then
                            SetWindow(mPts(0).X, mPts(0).Y, p.X, p.Y)
                        ElseIf mToolId = T_SELWIN Then
                            If SelectWindow(mPts(0).X, mPts(0).Y, p.X, p.Y) Then RaiseEvent SelectObjectEvent()
                        ElseIf SelectCrossing(mPts(0).X, mPts(0).Y, p.X, p.Y) Then
                            RaiseEvent SelectObjectEvent()
                        End If
                        Complete()
                    Else
                        Prompt("Second corner")
                    End If
                Case T_SELADJ
                    If PickSelect(p) Then
                        SelectAdjoining()
                        Complete()
                    End If
            End Select
            Invalidate()
        End Sub

        Private Sub ClickSelect(p As DPt)
            Dim h As Long = FindEntity(p.X, p.Y)
            If h > 0 AndAlso Passes(Ent(h)) Then
                If Not mAddToSel AndAlso (ModifierKeys And Keys.Shift) = 0 Then
                    For Each e As CADEntity In mEnts
                        e.Selected = False
                    Next
                End If
                Ent(h).Selected = True
                Invalidate()
                RaiseEvent SelectObjectEvent()
            ElseIf IsAnythingSelected() AndAlso Not mAddToSel Then
                DeSelectAll()
                RaiseEvent DeSelectAllEvent()
            End If
        End Sub

        ''' <summary>Adds to the selection every entity that touches a selected one, end to end.</summary>
        Private Sub SelectAdjoining()
            Dim grown As Boolean = True
            Do While grown
                grown = False
                Dim ends As New List(Of DPt)
                For Each s As CADEntity In Selected()
                    Dim l As List(Of DPt) = Outline(s)
                    If l.Count > 0 Then ends.Add(l(0)) : ends.Add(l(l.Count - 1))
                Next
                For Each e As CADEntity In mEnts.Where(Function(x) Not x.Selected AndAlso Passes(x))
                    Dim l As List(Of DPt) = Outline(e)
                    If l.Count > 0 AndAlso ends.Any(Function(q) Dist(q, l(0)) < 0.0001 OrElse Dist(q, l(l.Count - 1)) < 0.0001) Then e.Selected = True : grown = True
                Next
            Loop
            Invalidate()
        End Sub

        ''' <summary>Removes the part of a line or arc around p that lies between its crossings with other entities.</summary>
        Private Sub Trim(e As CADEntity, p As DPt)
            If e.Kind <> Kind.KIND_LINE AndAlso e.Kind <> Kind.KIND_ARC Then Exit Sub
            Dim own As List(Of DPt) = Outline(e)
            Dim ts As New List(Of Double)
            Dim total As Double = PolyLength(own)
            For Each o As CADEntity In Live().Where(Function(x) x IsNot e AndAlso Not mHidden.Contains(x.Layer)).ToList()
                Dim parts As List(Of CADEntity) = If(o.Kind = Kind.KIND_SYMBOL, Expand(o), New List(Of CADEntity) From {o})
                For Each s As CADEntity In parts
                    Dim ol As List(Of DPt) = Outline(s)
                    Dim run As Double = 0
                    For i As Integer = 1 To own.Count - 1
                        For j As Integer = 1 To ol.Count - 1
                            Dim t As Double
                            If SegCross(own(i - 1), own(i), ol(j - 1), ol(j), t) Then ts.Add((run + t * Dist(own(i - 1), own(i))) / total)
                        Next
                        run += Dist(own(i - 1), own(i))
                    Next
                Next
            Next
            Dim tp As Double = 0, run2 As Double = 0, bd As Double = Double.MaxValue
            For i As Integer = 1 To own.Count - 1
                Dim sl As Double = Dist(own(i - 1), own(i))
                Dim q As DPt = NearestOn(New List(Of DPt) From {own(i - 1), own(i)}, p)
                If Dist(q, p) < bd Then bd = Dist(q, p) : tp = (run2 + Dist(own(i - 1), q)) / total
                run2 += sl
            Next
            Dim lo As Double = 0, hi As Double = 1
            For Each t As Double In ts
                If t < tp AndAlso t > lo Then lo = t
                If t > tp AndAlso t < hi Then hi = t
            Next
            If lo = 0 AndAlso hi = 1 Then Exit Sub
            If e.Kind = Kind.KIND_LINE Then
                Dim a As DPt = e.P(0), b As DPt = e.P(1)
                BreakEntity(e.Handle, a.X + (b.X - a.X) * lo, a.Y + (b.Y - a.Y) * lo, a.X + (b.X - a.X) * hi, a.Y + (b.Y - a.Y) * hi)
            Else
                Dim c As DPt, r, a0, sw As Double
                If Not Arc3(e.P(0), e.P(1), e.P(2), c, r, a0, sw) Then Exit Sub
                Dim k As CADEntity = e.Clone() : k.Handle = 0
                SetArcPart(e, c, r, a0, sw, 0, lo)
                SetArcPart(k, c, r, a0, sw, hi, 1)
                If lo <= 0 Then e.Erased = True
                If hi < 1 Then AddEntity(k)
                Modified()
            End If
        End Sub

        Private Shared Function SegCross(a As DPt, b As DPt, c As DPt, d As DPt, ByRef t As Double) As Boolean
            Dim den As Double = (b.X - a.X) * (d.Y - c.Y) - (b.Y - a.Y) * (d.X - c.X)
            If Math.Abs(den) < 0.000000000001 Then Return False
            t = ((c.X - a.X) * (d.Y - c.Y) - (c.Y - a.Y) * (d.X - c.X)) / den
            Dim u As Double = ((c.X - a.X) * (b.Y - a.Y) - (c.Y - a.Y) * (b.X - a.X)) / den
            Return t > 0.000001 AndAlso t < 0.999999 AndAlso u >= -0.000001 AndAlso u <= 1.000001
        End Function

        ''' <summary>Fillet (an arc of the fillet radius) or chamfer (a line at the two distances) between two lines;
        ''' the lines are cut back to it on the sides that were picked.</summary>
        Private Sub Corner(l1 As CADEntity, p1 As DPt, l2 As CADEntity, p2 As DPt)
            Dim a As DPt = l1.P(0), b As DPt = l1.P(1), c As DPt = l2.P(0), d As DPt = l2.P(1)
            Dim den As Double = (b.X - a.X) * (d.Y - c.Y) - (b.Y - a.Y) * (d.X - c.X)
            If Math.Abs(den) < 0.000000000001 Then Exit Sub
            Dim t As Double = ((c.X - a.X) * (d.Y - c.Y) - (c.Y - a.Y) * (d.X - c.X)) / den
            Dim x As New DPt(a.X + t * (b.X - a.X), a.Y + t * (b.Y - a.Y))
            ' unit directions from the corner towards the picked sides
            Dim k1 As Integer = If(Dist(l1.P(0), p1) > Dist(l1.P(1), p1) OrElse Dist(l1.P(0), x) < Dist(l1.P(1), x), 1, 0)
            Dim k2 As Integer = If(Dist(l2.P(0), p2) > Dist(l2.P(1), p2) OrElse Dist(l2.P(0), x) < Dist(l2.P(1), x), 1, 0)
            Dim far1 As DPt = l1.P(k1), far2 As DPt = l2.P(k2)
            Dim u1 As New DPt((far1.X - x.X) / Dist(far1, x), (far1.Y - x.Y) / Dist(far1, x))
            Dim u2 As New DPt((far2.X - x.X) / Dist(far2, x), (far2.Y - x.Y) / Dist(far2, x))
            Dim d1, d2 As Double
            If mToolId = T_FILLET Then
                Dim half As Double = Math.Acos(Math.Max(-1, Math.Min(1, u1.X * u2.X + u1.Y * u2.Y))) / 2
                d1 = mFilletR / Math.Tan(half) : d2 = d1
            Else
                d1 = mCham1 : d2 = mCham2
            End If
            Dim q1 As New DPt(x.X + u1.X * d1, x.Y + u1.Y * d1), q2 As New DPt(x.X + u2.X * d2, x.Y + u2.Y * d2)
            l1.P(1 - k1) = q1 : l2.P(1 - k2) = q2
            Dim keep As CADEntity = mDefault
            mDefault = l1.Clone()
            If mToolId = T_FILLET AndAlso mFilletR > 0 Then
                Dim bis As New DPt(u1.X + u2.X, u1.Y + u2.Y), bl As Double = Math.Sqrt((u1.X + u2.X) ^ 2 + (u1.Y + u2.Y) ^ 2)
                Dim cd As Double = Math.Sqrt(d1 * d1 + mFilletR * mFilletR)
                Dim cc As New DPt(x.X + bis.X / bl * cd, x.Y + bis.Y / bl * cd)
                Dim m As New DPt(cc.X - bis.X / bl * mFilletR, cc.Y - bis.Y / bl * mFilletR)
                AddArc(q1.X, q1.Y, m.X, m.Y, q2.X, q2.Y)
            ElseIf Dist(q1, q2) > 0 Then
                AddLine(q1.X, q1.Y, q2.X, q2.Y)
            End If
            mDefault = keep
            Modified()
        End Sub

        ''' <summary>A copy of the line, arc or circle mOffset away, on the side of p.</summary>
        Private Sub OffsetEntity(e As CADEntity, p As DPt)
            If e Is Nothing Then Exit Sub
            Dim c As CADEntity = e.Clone() : c.Handle = 0
            Select Case e.Kind
                Case Kind.KIND_LINE
                    Dim n As DPt = Normal(e.P(0), e.P(1))
                    Dim sgn As Double = If((p.X - e.P(0).X) * n.X + (p.Y - e.P(0).Y) * n.Y >= 0, 1, -1)
                    TransformEntity(c, Aff.Move(n.X * mOffset * sgn, n.Y * mOffset * sgn))
                Case Kind.KIND_ARC, Kind.KIND_CIRCLE
                    Dim cx, cy, r, a, s As Double
                    GetArcData(e.Handle, cx, cy, r, a, s)
                    Dim nr As Double = If(Dist(New DPt(cx, cy), p) > r, r + mOffset, r - mOffset)
                    If nr <= 0 Then Exit Sub
                    TransformEntity(c, Aff.Scale(cx, cy, nr / r, nr / r))
                Case Else
                    Exit Sub
            End Select
            AddEntity(c)
        End Sub

        Private Sub PaintTool(g As Graphics, v As ViewMap)
            If mToolId = 0 AndAlso mDragging AndAlso Not mMoving AndAlso MouseButtons = MouseButtons.Left Then
                Dim m As PointF = v.ToScreen(mMouse)
                g.DrawRectangle(Pens.Gray, Math.Min(mDown.X, m.X), Math.Min(mDown.Y, m.Y), Math.Abs(m.X - mDown.X), Math.Abs(m.Y - mDown.Y))
            End If
            If mPts.Count = 0 OrElse mToolId = 0 Then Exit Sub
            Using pen As New Pen(Color.Gray) With {.DashStyle = Drawing2D.DashStyle.Dot}
                Dim last As PointF = v.ToScreen(mPts(mPts.Count - 1)), m As PointF = v.ToScreen(mMouse)
                If mToolId = T_SELWIN OrElse mToolId = T_SELCROSS OrElse mToolId = T_ZOOMWIN Then
                    g.DrawRectangle(pen, Math.Min(last.X, m.X), Math.Min(last.Y, m.Y), Math.Abs(m.X - last.X), Math.Abs(m.Y - last.Y))
                Else
                    g.DrawLine(pen, last, m)
                End If
            End Using
        End Sub

        ' ---------------------------------------------------------------- mouse and keys
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            If mAutoFocus Then Focus()
            mDown = e.Location : mDragging = False
            ' A drag that starts on a selected entity moves the selection; one that starts elsewhere selects by window.
            mMoveFrom = View().ToWorld(e.X, e.Y)
            mMoving = e.Button = MouseButtons.Left AndAlso (mToolId = 0 OrElse mToolId = T_SELECT) AndAlso Selected().Any(Function(s) DistToEntity(s, mMoveFrom) <= PickTolerance())
        End Sub

        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim p As DPt = View().ToWorld(e.X, e.Y)
            If e.Button <> MouseButtons.None AndAlso (Math.Abs(e.X - mDown.X) > 3 OrElse Math.Abs(e.Y - mDown.Y) > 3) Then mDragging = True
            If mDragging AndAlso (mToolId = T_AUTOPAN OrElse e.Button = MouseButtons.Middle) Then
                Dim dx As Double = p.X - mMouse.X, dy As Double = p.Y - mMouse.Y
                mWin = {mWin(0) - dx, mWin(1) - dy, mWin(2) - dx, mWin(3) - dy}
                p = View().ToWorld(e.X, e.Y)
            End If
            If mMoving AndAlso mDragging AndAlso e.Button = MouseButtons.Left Then MoveSelected(mMoveFrom.X, mMoveFrom.Y, p.X, p.Y) : mMoveFrom = p
            mMouse = p
            If mToolId <> 0 OrElse mDragging Then Invalidate()
        End Sub

        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If mIgnoreMouse > 0 Then mIgnoreMouse -= 1 : Exit Sub
            Dim v As ViewMap = View()
            If e.Button = MouseButtons.Right Then
                If mToolId <> 0 Then ProcessEnterKey() Else CommandMenu().Show(Me, e.Location)
                Exit Sub
            End If
            If e.Button <> MouseButtons.Left OrElse mToolId = T_AUTOPAN Then Exit Sub
            If mDragging AndAlso mMoving Then
                Dim b As DPt = v.ToWorld(e.X, e.Y)
                MoveSelected(mMoveFrom.X, mMoveFrom.Y, b.X, b.Y)
                Exit Sub
            End If
            If mDragging AndAlso (mToolId = 0 OrElse mToolId = T_SELECT) Then
                Dim a As DPt = v.ToWorld(mDown.X, mDown.Y), b As DPt = v.ToWorld(e.X, e.Y)
                Dim found As Boolean = If(e.X >= mDown.X, SelectWindow(a.X, a.Y, b.X, b.Y), SelectCrossing(a.X, a.Y, b.X, b.Y))
                If found Then RaiseEvent SelectObjectEvent()
                Exit Sub
            End If
            Dim p As DPt = v.ToWorld(e.X, e.Y)
            mMouse = p
            ToolPoint(If(mToolId = 0 OrElse mToolId = T_ERASE OrElse mToolId = T_TRIM OrElse mToolId = T_SELADJ, p, Snap(p)))
        End Sub

        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e)
            ZoomBy(If(e.Delta > 0, 0.8, 1.25))
        End Sub

        ''' <summary>The commands offered on a right click with no tool running: the zooms, and the commands that
        ''' the host programs take only from the control, each named as the programs name it. The host is
        ''' told through NewCommand.</summary>
        Private Shared ReadOnly mMenuCommands() As (Id As Integer, Name As String) = {
            (2270, "Zoom All"), (2271, "Zoom In"), (2272, "Zoom Out"), (2273, "Zoom Window"), (2274, "Zoom Previous"),
            (2277, "Zoom Selected"), (2191, "Redraw"), (2034, "Construction Points"), (1066, "Reverse Selection"),
            (2214, "Selection Filter"), (2162, "Object Manager"), (2219, "Seam Allowances"), (2150, "Notches"),
            (2195, "Rounding"), (2137, "Mitre"), (2082, "Fold Out"), (2002, "Align Horizontal"), (2003, "Align Vertical"),
            (2231, "Snap Mid Point"), (2138, "Measure X/Y"), (1090, "Symbol Create"), (1067, "Select Symbol"), (2228, "Save Symbol")}

        Private Function CommandMenu() As ContextMenuStrip
            Dim m As New ContextMenuStrip
            For Each c In mMenuCommands
                Dim id As Integer = c.Id
                m.Items.Add(c.Name, Nothing, Sub() RaiseEvent NewCommand(id))
            Next
            Return m
        End Function

        Protected Overrides Function IsInputKey(keyData As Keys) As Boolean
            Return True
        End Function

        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            Select Case e.KeyCode
                Case Keys.Enter : RaiseEvent EnterKey()
                Case Keys.Escape : mTyped = "" : RaiseEvent EscapeKey()
                Case Keys.Space : RaiseEvent SpaceBar()
                Case Keys.Delete : RaiseEvent DeleteKey()
                Case Keys.Back
                    If mTyped <> "" Then mTyped = mTyped.Substring(0, mTyped.Length - 1) : RaiseEvent NewCommandLine()
                Case Else
                    Exit Sub
            End Select
            e.Handled = True
        End Sub

        Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
            MyBase.OnKeyPress(e)
            If Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "."c OrElse e.KeyChar = ","c OrElse e.KeyChar = "-"c Then
                mTyped &= e.KeyChar
                RaiseEvent NewCommandLine()
            End If
        End Sub

    End Class

End Namespace
