' Stand-in for the third-party CAD control CADEngine.NET.CADControl: selection, selection filters,
' operations on the selection (erase, copy, move, rotate, scale, mirror, align, seam allowance),
' layers, and symbol (block) definitions.
Namespace CADEngine.NET

    Partial Public Class CADControl

        Public Event DeSelectAllEvent()

        Private mAddToSel As Boolean
        Private mFilterActive As Boolean
        Private mFKind As Integer = -1, mFLayer As Integer = -1, mFType As Integer = -1, mFWidth As Integer = -1
        Private mFColor As Object = Nothing

        Private Function Passes(e As CADEntity) As Boolean
            If e.Erased OrElse mHidden.Contains(e.Layer) OrElse mLocked.Contains(e.Layer) Then Return False
            If Not mFilterActive Then Return True
            If mFKind <> -1 AndAlso e.Kind <> mFKind Then Return False
            If mFLayer <> -1 AndAlso e.Layer <> mFLayer Then Return False
            If mFType <> -1 AndAlso e.LineType <> mFType Then Return False
            If mFWidth <> -1 AndAlso e.Width <> mFWidth Then Return False
            If TypeOf mFColor Is Color Then
                Dim c As Color = DirectCast(mFColor, Color)
                If Not c.IsEmpty AndAlso (c.R <> e.Color.R OrElse c.G <> e.Color.G OrElse c.B <> e.Color.B) Then Return False
            End If
            Return True
        End Function

        Private Function SelectWhere(f As Func(Of CADEntity, Boolean)) As Boolean
            Dim n As Integer = 0
            For Each e As CADEntity In mEnts
                If Passes(e) AndAlso f(e) Then e.Selected = True : n += 1
            Next
            Invalidate()
            Return n > 0
        End Function

        Friend Function Selected() As List(Of CADEntity)
            Return mEnts.Where(Function(x) x.Selected AndAlso Not x.Erased).ToList()
        End Function

        Public Function SelectAll() As Boolean
            Return SelectWhere(Function(e) True)
        End Function

        Public Function DeSelectAll() As Boolean
            For Each e As CADEntity In mEnts
                e.Selected = False
            Next
            Invalidate()
            Return True
        End Function

        Public Function IsAnythingSelected() As Boolean
            Return mEnts.Any(Function(x) x.Selected AndAlso Not x.Erased)
        End Function

        Public Function GetSelectionCount() As Long
            Return Selected().Count
        End Function

        Public Function SetSelected(h As Long, selected As Boolean) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            e.Selected = selected AndAlso Not e.Erased
            Invalidate()
            Return True
        End Function

        ''' <summary>The selected handles in ascending order (the order they were drawn).</summary>
        Public Function SortSelected(ByRef count As Long) As ArrayList
            Dim a As New ArrayList(Selected().Select(Function(x) x.Handle).OrderBy(Function(x) x).ToList())
            count = a.Count
            Return a
        End Function

        Public Function SelectObject(x As Double, y As Double) As Boolean
            Dim h As Long = FindEntity(x, y)
            If h = -1 OrElse Not Passes(Ent(h)) Then Return False
            Ent(h).Selected = True
            Invalidate()
            Return True
        End Function

        Public Function SelectWindow(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Boolean
            Dim r As New RectangleD(x1, y1, x2, y2)
            Return SelectWhere(Function(e)
                                   Dim a, b, c, d As Double
                                   Return Extents({e}, a, b, c, d) AndAlso r.Holds(a, b) AndAlso r.Holds(c, d)
                               End Function)
        End Function

        Public Function SelectCrossing(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Boolean
            Dim r As New RectangleD(x1, y1, x2, y2)
            Return SelectWhere(Function(e) Crosses(e, r))
        End Function

        Private Function Crosses(e As CADEntity, r As RectangleD) As Boolean
            Dim parts As List(Of CADEntity) = If(e.Kind = Kind.KIND_SYMBOL, Expand(e), New List(Of CADEntity) From {e})
            For Each s As CADEntity In parts
                Dim l As List(Of DPt) = Outline(s)
                If l.Any(Function(p) r.Holds(p.X, p.Y)) Then Return True
                For i As Integer = 1 To l.Count - 1
                    If r.Cuts(l(i - 1), l(i)) Then Return True
                Next
            Next
            Return False
        End Function

        Public Function SelectSymbolsByName(name As String) As Integer
            Dim n As Integer = 0
            For Each e As CADEntity In mEnts
                If Passes(e) AndAlso e.Kind = Kind.KIND_SYMBOL AndAlso String.Equals(e.Text, name, StringComparison.OrdinalIgnoreCase) Then e.Selected = True : n += 1
            Next
            Invalidate()
            Return n
        End Function

        Public Function ReverseSelection() As Boolean
            For Each e As CADEntity In mEnts
                e.Selected = Not e.Selected AndAlso Passes(e)
            Next
            Invalidate()
            Return True
        End Function

        Public Sub SetAddToSelection(add As Boolean)
            mAddToSel = add
        End Sub

        Public Function SetSelectionFilter(kind As Integer, layer As Integer, color As Object, lineStyle As Integer, width As Integer) As Boolean
            mFKind = kind : mFLayer = layer : mFType = lineStyle : mFWidth = width
            mFColor = If(TypeOf color Is Color, color, Nothing)
            Return True
        End Function

        Public Function SetSelectionFilterByRGB(kind As Integer, layer As Integer, r As Long, g As Long, b As Long, lineStyle As Integer, width As Integer) As Boolean
            Return SetSelectionFilter(kind, layer, Color.FromArgb(CInt(r) And 255, CInt(g) And 255, CInt(b) And 255), lineStyle, width)
        End Function

        Public Sub SetSelectionFilterActive(active As Boolean)
            mFilterActive = active
        End Sub

        Public Sub ClearSelectionFilter()
            SetSelectionFilter(-1, -1, Nothing, -1, -1)
        End Sub

        ' ---------------------------------------------------------------- operations on the selection
        Public Function EraseSelected() As Boolean
            Dim l As List(Of CADEntity) = Selected()
            For Each e As CADEntity In l
                e.Erased = True : e.Selected = False
            Next
            Modified()
            Return l.Count > 0
        End Function

        Private Function TransformSelected(t As Aff, copy As Boolean) As Boolean
            Dim l As List(Of CADEntity) = Selected()
            For Each e As CADEntity In l
                If copy Then
                    Dim c As CADEntity = e.Clone()
                    c.Handle = 0
                    TransformEntity(c, t)
                    AddEntity(c)
                Else
                    TransformEntity(e, t)
                End If
            Next
            Modified()
            Return l.Count > 0
        End Function

        Public Function CopySelected(fromX As Double, fromY As Double, toX As Double, toY As Double, copies As Integer) As Boolean
            Dim b As Boolean = False
            For i As Integer = 1 To Math.Max(1, copies)
                b = TransformSelected(Aff.Move((toX - fromX) * i, (toY - fromY) * i), True)
            Next
            Return b
        End Function

        Public Function MoveSelected(fromX As Double, fromY As Double, toX As Double, toY As Double) As Boolean
            Return TransformSelected(Aff.Move(toX - fromX, toY - fromY), False)
        End Function

        Public Function RotateSelected(cx As Double, cy As Double, angle As Double) As Boolean
            Return TransformSelected(Aff.Rotate(cx, cy, angle), False)
        End Function

        Public Function ScaleSelected(refX As Double, refY As Double, sx As Double, sy As Double) As Boolean
            Return TransformSelected(Aff.Scale(refX, refY, sx, sy), False)
        End Function

        Public Function MirrorSelected(x1 As Double, y1 As Double, x2 As Double, y2 As Double, keepOriginal As Boolean) As Boolean
            If x1 = x2 AndAlso y1 = y2 Then Return False
            Return TransformSelected(Aff.Mirror(x1, y1, x2, y2), keepOriginal)
        End Function

        ''' <summary>Moves the first point onto the third and turns the direction 1-2 onto the direction 3-4.</summary>
        Public Function AlignSelected(x1 As Double, y1 As Double, x2 As Double, y2 As Double, x3 As Double, y3 As Double, x4 As Double, y4 As Double) As Boolean
            Dim a As Double = Math.Atan2(y4 - y3, x4 - x3) - Math.Atan2(y2 - y1, x2 - x1)
            Return TransformSelected(Aff.Rotate(x3, y3, a).After(Aff.Move(x3 - x1, y3 - y1)), False)
        End Function

        ''' <summary>Breaks a line or arc between the two points (taken onto it); the part between them goes.
        ''' The same point twice splits it in two there. False when the points are at or beyond its ends.</summary>
        Public Function BreakEntity(h As Long, x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            Dim f1, f2 As Double
            Dim cc As DPt, r, a0, sw As Double
            Select Case e.Kind
                Case Kind.KIND_LINE
                    f1 = LineFrac(e.P(0), e.P(1), New DPt(x1, y1)) : f2 = LineFrac(e.P(0), e.P(1), New DPt(x2, y2))
                Case Kind.KIND_ARC
                    If Not Arc3(e.P(0), e.P(1), e.P(2), cc, r, a0, sw) Then Return False
                    f1 = ArcFrac(cc, a0, sw, New DPt(x1, y1)) : f2 = ArcFrac(cc, a0, sw, New DPt(x2, y2))
                Case Else
                    Return False
            End Select
            If f2 < f1 Then Dim t As Double = f1 : f1 = f2 : f2 = t
            Const eps As Double = 0.0000001
            If f2 <= eps OrElse f1 >= 1 - eps OrElse (f1 <= eps AndAlso f2 >= 1 - eps) Then Return False
            Dim c As CADEntity = e.Clone() : c.Handle = 0
            If e.Kind = Kind.KIND_LINE Then
                Dim a As DPt = e.P(0), b As DPt = e.P(1)
                Dim at = Function(f As Double) New DPt(a.X + (b.X - a.X) * f, a.Y + (b.Y - a.Y) * f)
                e.P(1) = at(f1) : c.P(0) = at(f2) : c.P(1) = b
            Else
                SetArcPart(e, cc, r, a0, sw, 0, f1)
                SetArcPart(c, cc, r, a0, sw, f2, 1)
            End If
            If f1 <= eps Then
                e.P = c.P
            ElseIf f2 < 1 - eps Then
                AddEntity(c)
            End If
            Modified()
            Return True
        End Function

        Private Shared Function LineFrac(a As DPt, b As DPt, p As DPt) As Double
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y, l2 As Double = dx * dx + dy * dy
            Return If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / l2)))
        End Function

        Private Shared Function ArcFrac(c As DPt, a0 As Double, sw As Double, p As DPt) As Double
            Dim a As Double = Norm2Pi((Math.Atan2(p.Y - c.Y, p.X - c.X) - a0) * Math.Sign(sw))
            If a > Math.Abs(sw) Then Return If(a - Math.Abs(sw) < 2 * Math.PI - a, 1, 0)
            Return a / Math.Abs(sw)
        End Function

        Friend Shared Sub SetArcPart(e As CADEntity, c As DPt, r As Double, a0 As Double, sw As Double, f1 As Double, f2 As Double)
            e.P.Clear()
            For Each f As Double In {f1, (f1 + f2) / 2, f2}
                e.P.Add(New DPt(c.X + r * Math.Cos(a0 + sw * f), c.Y + r * Math.Sin(a0 + sw * f)))
            Next
        End Sub

        ''' <summary>Offsets the outlines that the selected entities form by distance, outwards, and adds them
        ''' as lines on the seam-allowance layer and colour. Returns the area the new outlines enclose.</summary>
        Private Function SeamAllowance(distance As Double, mitre As Boolean) As Double
            Dim shut As New List(Of Boolean), all As New List(Of DPt)
            Dim polys As List(Of List(Of DPt)) = ChainSelected(shut)
            Dim keep As CADEntity = mDefault.Clone()
            mDefault.Layer = mSALayer : mDefault.Color = mSAColor
            For k As Integer = 0 To polys.Count - 1
                Dim closed As Boolean = shut(k)
                Dim res As List(Of DPt) = OffsetOutline(polys(k), closed, distance, mitre)
                For i As Integer = 0 To res.Count - If(closed, 1, 2)
                    Dim p As DPt = res(i), q As DPt = res((i + 1) Mod res.Count)
                    If Dist(p, q) > 0.0000001 Then AddLine(p.X, p.Y, q.X, q.Y)
                Next
                all.AddRange(res)
            Next
            mDefault.Layer = keep.Layer : mDefault.Color = keep.Color
            Return Math.Abs(SignedArea(all))
        End Function

        ''' <summary>The outline (anticlockwise) offset by distance to its right, outwards. A mitred corner
        ''' reaches at most four times the distance from its point; a sharper one is bevelled.</summary>
        Private Shared Function OffsetOutline(poly As List(Of DPt), closed As Boolean, distance As Double, mitre As Boolean) As List(Of DPt)
            Dim n As Integer = poly.Count
            Dim res As New List(Of DPt)
            If n < 2 OrElse (closed AndAlso n < 3) Then Return res
            For i As Integer = 0 To n - 1
                Dim a As DPt = poly((i + n - 1) Mod n), b As DPt = poly(i), c As DPt = poly((i + 1) Mod n)
                Dim n1 As DPt = Normal(a, b), n2 As DPt = Normal(b, c)
                If Not closed AndAlso i = 0 Then n1 = n2
                If Not closed AndAlso i = n - 1 Then n2 = n1
                Dim bx As Double = n1.X + n2.X, by As Double = n1.Y + n2.Y
                Dim cosH As Double = (1 + n1.X * n2.X + n1.Y * n2.Y) / 2
                If cosH < 0.000001 OrElse Math.Sqrt(bx * bx + by * by) < 0.000001 Then
                    res.Add(New DPt(b.X + n1.X * distance, b.Y + n1.Y * distance))
                    res.Add(New DPt(b.X + n2.X * distance, b.Y + n2.Y * distance))
                ElseIf (mitre AndAlso cosH > 0.0625) OrElse cosH > 0.5 Then
                    Dim f As Double = distance / (2 * cosH)
                    res.Add(New DPt(b.X + bx * f, b.Y + by * f))
                Else
                    res.Add(New DPt(b.X + n1.X * distance, b.Y + n1.Y * distance))
                    res.Add(New DPt(b.X + n2.X * distance, b.Y + n2.Y * distance))
                End If
            Next
            Return res
        End Function

        Private Shared Function Normal(a As DPt, b As DPt) As DPt
            Dim l As Double = Math.Max(0.000000001, Dist(a, b))
            Return New DPt((b.Y - a.Y) / l, -(b.X - a.X) / l)
        End Function

        Friend Shared Function SignedArea(l As List(Of DPt)) As Double
            Dim s As Double = 0
            For i As Integer = 0 To l.Count - 1
                Dim p As DPt = l(i), q As DPt = l((i + 1) Mod l.Count)
                s += p.X * q.Y - q.X * p.Y
            Next
            Return s / 2
        End Function

        ''' <summary>Joins the selected entities (curves as chords) where they meet end to end, each outline grown at
        ''' both ends; a part that meets none within a small tolerance begins an outline of its own, and no gap is
        ''' bridged. The outlines come in turn round the piece, each from the end nearest the last one's end, and run
        ''' anticlockwise round it; closed tells for each whether it ends where it began.</summary>
        Private Function ChainSelected(closed As List(Of Boolean)) As List(Of List(Of DPt))
            Const tol As Double = 0.01
            Dim parts As New List(Of List(Of DPt))
            For Each e As CADEntity In Selected()
                If e.Kind = Kind.KIND_SYMBOL Then
                    For Each s As CADEntity In Expand(e)
                        If EntLength(s) > 0 Then parts.Add(Outline(s))
                    Next
                ElseIf EntLength(e) > 0 Then
                    parts.Add(Outline(e))
                End If
            Next
            Dim chains As New List(Of List(Of DPt))
            Do While parts.Count > 0
                Dim chain As New List(Of DPt)(parts(0))
                parts.RemoveAt(0)
                Dim i As Integer = 0
                Do While i < parts.Count
                    Dim p As List(Of DPt) = parts(i)
                    If Dist(chain(chain.Count - 1), p(p.Count - 1)) < tol OrElse Dist(chain(0), p(0)) < tol Then p.Reverse()
                    If Dist(chain(chain.Count - 1), p(0)) < tol Then
                        chain.AddRange(p.Skip(1))
                    ElseIf Dist(chain(0), p(p.Count - 1)) < tol Then
                        chain.InsertRange(0, p.Take(p.Count - 1))
                    Else
                        i += 1
                        Continue Do
                    End If
                    parts.RemoveAt(i)
                    i = 0
                Loop
                chains.Add(chain)
            Loop
            Dim ordered As New List(Of List(Of DPt))
            Do While chains.Count > 0
                Dim c As List(Of DPt) = chains(0)
                If ordered.Count > 0 Then
                    Dim tail As DPt = ordered.Last().Last()
                    c = chains.OrderBy(Function(x) Math.Min(Dist(tail, x(0)), Dist(tail, x(x.Count - 1)))).First()
                    If Dist(tail, c(c.Count - 1)) < Dist(tail, c(0)) Then c.Reverse()
                End If
                ordered.Add(c)
                chains.Remove(c)
            Loop
            If SignedArea(ordered.SelectMany(Function(x) x).ToList()) < 0 Then
                ordered.Reverse()
                ordered.ForEach(Sub(x) x.Reverse())
            End If
            Dim result As New List(Of List(Of DPt))
            For Each chain As List(Of DPt) In ordered
                Dim shut As Boolean = chain.Count > 2 AndAlso Dist(chain(0), chain(chain.Count - 1)) < tol
                If shut Then chain.RemoveAt(chain.Count - 1)
                If shut AndAlso SignedArea(chain) < 0 Then chain.Reverse()
                Dim clean As New List(Of DPt)
                For Each p As DPt In chain
                    If clean.Count = 0 OrElse Dist(clean(clean.Count - 1), p) > 0.000001 Then clean.Add(p)
                Next
                result.Add(clean)
                closed.Add(shut)
            Next
            Return result
        End Function

        Public Function CreateSeamAllowanceFromSelected(distance As Double, mitre As Boolean) As Boolean
            Return SeamAllowance(distance, mitre) > 0
        End Function

        Public Function CreateSeamAllowanceWithAreaFromSelected(distance As Double, mitre As Boolean) As Double
            Return SeamAllowance(distance, mitre)
        End Function

        ' ---------------------------------------------------------------- layers
        Public Sub SetLayerDisplay(layer As Integer, visible As Boolean)
            If visible Then mHidden.Remove(layer) Else mHidden.Add(layer)
            Invalidate()
        End Sub

        Public Function GetLayerDisplay(layer As Integer) As Boolean
            Return Not mHidden.Contains(layer)
        End Function

        Public Sub SetLayerLock(layer As Integer, locked As Boolean)
            If locked Then mLocked.Add(layer) Else mLocked.Remove(layer)
        End Sub

        Public Function GetLayerHasData(layer As Integer) As Boolean
            Return Live().Any(Function(x) x.Layer = layer)
        End Function

        Private Shared ReadOnly LineTypeNames As String() = {"Continuous", "Dashed", "Hidden", "Center", "Phantom", "Dot", "Dash dot", "Border", "Divide"}

        Public Function GetLineTypeDescription(lineType As Integer) As String
            If lineType >= 0 AndAlso lineType < LineTypeNames.Length Then Return LineTypeNames(lineType)
            Return "Line type " & lineType
        End Function

        Friend mFillDisplay As Boolean

        Public Sub SetFillDisplay(show As Boolean)
            mFillDisplay = show
            Invalidate()
        End Sub

        ' ---------------------------------------------------------------- symbol definitions
        Friend Function DefineSymbol(name As String, bx As Double, by As Double) As Boolean
            Dim l As List(Of CADEntity) = Selected()
            If l.Count = 0 OrElse String.IsNullOrEmpty(name) Then Return False
            Dim d As New SymDef With {.Name = name}
            For Each e As CADEntity In l
                Dim c As CADEntity = e.Clone()
                c.Handle = mNextHandle : mNextHandle += 1
                TransformEntity(c, Aff.Move(-bx, -by))
                d.Ents.Add(c)
                mByHandle(c.Handle) = c
                e.Erased = True : e.Selected = False
            Next
            mDefs(name) = d
            mEnts.RemoveAll(Function(x) x.Erased AndAlso l.Contains(x))
            Dim sec As List(Of CADEntity) = mSection
            mSection = mEnts
            AddSymbol(name, bx, by)
            Dim r As CADEntity = Ent(mLast)
            r.Layer = l(0).Layer : r.Color = l(0).Color
            mSection = sec
            Return True
        End Function

        Public Function SymbolCreate(name As String, baseX As Double, baseY As Double) As Boolean
            Return DefineSymbol(name, baseX, baseY)
        End Function

        ''' <summary>As SymbolCreate, with the base point at the lower left of the selection.</summary>
        Public Function SymbolCreateAutoRefPoint(name As String) As Boolean
            Dim a, b, c, d As Double
            If Not Extents(Selected(), a, b, c, d) Then Return False
            Return DefineSymbol(name, a, b)
        End Function

        Public Function GetSymbolDefinitionCount() As Integer
            Return mDefs.Count
        End Function

        Public Function GetFirstSymbolDefName() As String
            mDefNames = mDefs.Keys.ToList()
            mDefIdx = 0
            Return GetNextSymbolDefName()
        End Function

        Public Function GetNextSymbolDefName() As String
            If mDefNames Is Nothing OrElse mDefIdx >= mDefNames.Count Then Return ""
            mDefIdx += 1
            Return mDefNames(mDefIdx - 1)
        End Function

        Public Function GetNewUniqueSymbolName() As String
            Dim i As Integer = mDefs.Count + 1
            Do While mDefs.ContainsKey("SYM" & i)
                i += 1
            Loop
            Return "SYM" & i
        End Function

        Public Sub UnloadUnusedSymbolDefinitions()
            Dim used As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            For Each e As CADEntity In Live().Where(Function(x) x.Kind = Kind.KIND_SYMBOL)
                used.Add(e.Text)
            Next
            Dim n As Integer
            Do
                n = used.Count
                For Each d As SymDef In mDefs.Values.Where(Function(x) used.Contains(x.Name)).ToList()
                    For Each e As CADEntity In d.Ents.Where(Function(x) x.Kind = Kind.KIND_SYMBOL)
                        used.Add(e.Text)
                    Next
                Next
            Loop While used.Count > n
            For Each k As String In mDefs.Keys.Where(Function(x) Not used.Contains(x)).ToList()
                mDefs.Remove(k)
            Next
        End Sub

        Public Function SetDefSection(name As String) As Boolean
            Dim d As SymDef = Nothing
            If Not mDefs.TryGetValue(If(name, ""), d) Then Return False
            mSection = d.Ents
            Return True
        End Function

        Public Function SetEntitySection() As Boolean
            mSection = mEnts
            Return True
        End Function

        Public Sub SetDoNotExplodeDef(name As String, doNotExplode As Boolean)
            Dim d As SymDef = Nothing
            If mDefs.TryGetValue(If(name, ""), d) Then d.DoNotExplode = doNotExplode
        End Sub

        Private mForceExplode As Boolean

        Public Sub SetForceExplode(force As Boolean)
            mForceExplode = force
        End Sub

        ''' <summary>Replaces the selected symbol references by the entities of their definitions.</summary>
        Public Sub ExplodeTool()
            For Each e As CADEntity In Selected().Where(Function(x) x.Kind = Kind.KIND_SYMBOL)
                Dim d As SymDef = Nothing
                If Not mDefs.TryGetValue(e.Text, d) OrElse (d.DoNotExplode AndAlso Not mForceExplode) Then Continue For
                Dim sec As List(Of CADEntity) = mSection
                mSection = mEnts
                For Each c As CADEntity In d.Ents.Where(Function(x) Not x.Erased)
                    Dim n As CADEntity = c.Clone()
                    n.Handle = 0
                    TransformEntity(n, Aff.Move(e.P(0).X, e.P(0).Y).After(Aff.Rotate(0, 0, e.Angle).After(Aff.Scale(0, 0, e.SX, e.SY))))
                    AddEntity(n)
                    n.Selected = True
                Next
                mSection = sec
                e.Erased = True : e.Selected = False
            Next
            Modified()
        End Sub

        ''' <summary>Lays the symbol references out in a row, left to right, gap apart, in their present order.</summary>
        Public Sub NonOverlapSymbols(gap As Double)
            Dim x As Double = Double.NaN, y As Double = 0
            For Each e As CADEntity In Live().Where(Function(s) s.Kind = Kind.KIND_SYMBOL).ToList()
                Dim a, b, c, d As Double
                If Not Extents({e}, a, b, c, d) Then Continue For
                If Double.IsNaN(x) Then x = a : y = b
                TransformEntity(e, Aff.Move(x - a, y - b))
                x += (c - a) + gap
            Next
            Invalidate()
        End Sub

    End Class

    ''' <summary>An axis-aligned rectangle in drawing units, from any two corners.</summary>
    Friend Structure RectangleD
        Friend X0, Y0, X1, Y1 As Double
        Friend Sub New(ax As Double, ay As Double, bx As Double, by As Double)
            X0 = Math.Min(ax, bx) : Y0 = Math.Min(ay, by) : X1 = Math.Max(ax, bx) : Y1 = Math.Max(ay, by)
        End Sub
        Friend Function Holds(x As Double, y As Double) As Boolean
            Return x >= X0 AndAlso x <= X1 AndAlso y >= Y0 AndAlso y <= Y1
        End Function
        ''' <summary>True when the segment a-b passes through the rectangle (Liang-Barsky clipping).</summary>
        Friend Function Cuts(a As DPt, b As DPt) As Boolean
            Dim t0 As Double = 0, t1 As Double = 1, dx As Double = b.X - a.X, dy As Double = b.Y - a.Y
            Dim pp() As Double = {-dx, dx, -dy, dy}, qq() As Double = {a.X - X0, X1 - a.X, a.Y - Y0, Y1 - a.Y}
            For i As Integer = 0 To 3
                If pp(i) = 0 Then
                    If qq(i) < 0 Then Return False
                Else
                    Dim t As Double = qq(i) / pp(i)
                    If pp(i) < 0 Then t0 = Math.Max(t0, t) Else t1 = Math.Min(t1, t)
                    If t0 > t1 Then Return False
                End If
            Next
            Return True
        End Function
    End Structure

End Namespace
