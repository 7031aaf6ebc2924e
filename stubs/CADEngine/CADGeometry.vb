' Stand-in for the third-party CAD control CADEngine.NET.CADControl: the geometry it computes
' (arcs through three points, lengths, points along lines and arcs, line/arc intersections,
' extents, hit distances, transforms and the symbol references expanded from their definitions).
Namespace CADEngine.NET

    Partial Public Class CADControl

        Friend Shared Function Dist(a As DPt, b As DPt) As Double
            Return Math.Sqrt((a.X - b.X) ^ 2 + (a.Y - b.Y) ^ 2)
        End Function

        Private Shared Function Norm2Pi(a As Double) As Double
            a = a Mod (2 * Math.PI)
            If a < 0 Then a += 2 * Math.PI
            Return a
        End Function

        ''' <summary>Circle through three points; start angle of p0 and signed sweep (+ = counter-clockwise) to p2 passing p1.</summary>
        Friend Shared Function Arc3(p0 As DPt, p1 As DPt, p2 As DPt, ByRef c As DPt, ByRef r As Double, ByRef a0 As Double, ByRef sweep As Double) As Boolean
            Dim d As Double = 2 * (p0.X * (p1.Y - p2.Y) + p1.X * (p2.Y - p0.Y) + p2.X * (p0.Y - p1.Y))
            If Math.Abs(d) < 0.000000000001 Then Return False
            Dim s0 As Double = p0.X ^ 2 + p0.Y ^ 2, s1 As Double = p1.X ^ 2 + p1.Y ^ 2, s2 As Double = p2.X ^ 2 + p2.Y ^ 2
            c = New DPt((s0 * (p1.Y - p2.Y) + s1 * (p2.Y - p0.Y) + s2 * (p0.Y - p1.Y)) / d,
                        (s0 * (p2.X - p1.X) + s1 * (p0.X - p2.X) + s2 * (p1.X - p0.X)) / d)
            r = Dist(c, p0)
            a0 = Math.Atan2(p0.Y - c.Y, p0.X - c.X)
            Dim ccw2 As Double = Norm2Pi(Math.Atan2(p2.Y - c.Y, p2.X - c.X) - a0)
            Dim ccw1 As Double = Norm2Pi(Math.Atan2(p1.Y - c.Y, p1.X - c.X) - a0)
            If ccw2 = 0 Then ccw2 = 2 * Math.PI
            sweep = If(ccw1 <= ccw2, ccw2, ccw2 - 2 * Math.PI)
            Return True
        End Function

        ''' <summary>Point on the parabola through p0 (t=0), p1 (t=0.5) and p2 (t=1).</summary>
        Friend Shared Function ParabolaAt(p0 As DPt, p1 As DPt, p2 As DPt, t As Double) As DPt
            Dim cx As Double = 2 * p1.X - (p0.X + p2.X) / 2, cy As Double = 2 * p1.Y - (p0.Y + p2.Y) / 2
            Dim u As Double = 1 - t
            Return New DPt(u * u * p0.X + 2 * t * u * cx + t * t * p2.X, u * u * p0.Y + 2 * t * u * cy + t * t * p2.Y)
        End Function

        ''' <summary>The entity as a polyline (curves in short chords); symbol references give nothing here.</summary>
        Friend Shared Function Outline(e As CADEntity) As List(Of DPt)
            Dim l As New List(Of DPt)
            Select Case e.Kind
                Case Kind.KIND_ARC
                    Dim c As DPt, r, a0, sw As Double
                    If Not Arc3(e.P(0), e.P(1), e.P(2), c, r, a0, sw) Then Return New List(Of DPt)(e.P)
                    Dim n As Integer = Math.Max(8, CInt(Math.Abs(sw) * 32 / Math.PI))
                    For i As Integer = 0 To n
                        Dim a As Double = a0 + sw * i / n
                        l.Add(New DPt(c.X + r * Math.Cos(a), c.Y + r * Math.Sin(a)))
                    Next
                    l(0) = e.P(0) : l(n) = e.P(2)
                Case Kind.KIND_CIRCLE
                    Dim r As Double = Dist(e.P(0), e.P(1)), a0 As Double = Math.Atan2(e.P(1).Y - e.P(0).Y, e.P(1).X - e.P(0).X)
                    For i As Integer = 0 To 64
                        l.Add(New DPt(e.P(0).X + r * Math.Cos(a0 + i * Math.PI / 32), e.P(0).Y + r * Math.Sin(a0 + i * Math.PI / 32)))
                    Next
                Case Kind.KIND_SPLINE
                    For i As Integer = 0 To 64
                        l.Add(ParabolaAt(e.P(0), e.P(1), e.P(2), i / 64))
                    Next
                Case Kind.KIND_RECTANGLE, Kind.KIND_BITMAP
                    If e.P.Count = 2 Then
                        l.AddRange({e.P(0), New DPt(e.P(1).X, e.P(0).Y), e.P(1), New DPt(e.P(0).X, e.P(1).Y)})
                    Else
                        l.AddRange(e.P)
                    End If
                    l.Add(l(0))
                Case Kind.KIND_TEXT
                    Dim w As Double = Math.Max(1, e.Text.Length) * e.Height * 0.6
                    Dim co As Double = Math.Cos(e.Angle), si As Double = Math.Sin(e.Angle), p As DPt = e.P(0)
                    l.Add(p) : l.Add(New DPt(p.X + w * co, p.Y + w * si))
                    l.Add(New DPt(p.X + w * co - e.Height * si, p.Y + w * si + e.Height * co))
                    l.Add(New DPt(p.X - e.Height * si, p.Y + e.Height * co)) : l.Add(p)
                Case Kind.KIND_SYMBOL
                Case Else
                    l.AddRange(e.P)
            End Select
            Return l
        End Function

        Friend Shared Function PolyLength(l As List(Of DPt)) As Double
            Dim s As Double = 0
            For i As Integer = 1 To l.Count - 1
                s += Dist(l(i - 1), l(i))
            Next
            Return s
        End Function

        Friend Shared Function AlongPolyline(l As List(Of DPt), d As Double) As DPt
            For i As Integer = 1 To l.Count - 1
                Dim s As Double = Dist(l(i - 1), l(i))
                If d <= s OrElse i = l.Count - 1 Then
                    Dim t As Double = If(s = 0, 0, d / s)
                    Return New DPt(l(i - 1).X + (l(i).X - l(i - 1).X) * t, l(i - 1).Y + (l(i).Y - l(i - 1).Y) * t)
                End If
                d -= s
            Next
            Return l(0)
        End Function

        Friend Function EntLength(e As CADEntity) As Double
            Select Case e.Kind
                Case Kind.KIND_LINE
                    Return Dist(e.P(0), e.P(1))
                Case Kind.KIND_ARC
                    Dim c As DPt, r, a0, sw As Double
                    If Arc3(e.P(0), e.P(1), e.P(2), c, r, a0, sw) Then Return r * Math.Abs(sw)
                    Return Dist(e.P(0), e.P(2))
                Case Kind.KIND_CIRCLE
                    Return 2 * Math.PI * Dist(e.P(0), e.P(1))
                Case Kind.KIND_SPLINE
                    Dim s As Double = 0, q As DPt = e.P(0)
                    For i As Integer = 1 To 1000
                        Dim p As DPt = ParabolaAt(e.P(0), e.P(1), e.P(2), i / 1000)
                        s += Dist(q, p) : q = p
                    Next
                    Return s
                Case Kind.KIND_POINT, Kind.KIND_TEXT, Kind.KIND_SYMBOL
                    Return 0
                Case Else
                    Return PolyLength(Outline(e))
            End Select
        End Function

        ''' <summary>The entities a symbol reference shows, placed in drawing coordinates.</summary>
        Friend Function Expand(e As CADEntity) As List(Of CADEntity)
            Dim l As New List(Of CADEntity)
            Dim d As SymDef = Nothing
            If e.Kind <> Kind.KIND_SYMBOL OrElse Not mDefs.TryGetValue(e.Text, d) Then Return l
            Dim t As Aff = Aff.Move(e.P(0).X, e.P(0).Y).After(Aff.Rotate(0, 0, e.Angle).After(Aff.Scale(0, 0, e.SX, e.SY)))
            For Each s As CADEntity In d.Ents
                If s.Erased Then Continue For
                Dim c As CADEntity = s.Clone()
                TransformEntity(c, t)
                If c.Kind = Kind.KIND_SYMBOL Then
                    If c.Text <> e.Text Then l.AddRange(Expand(c))
                Else
                    l.Add(c)
                End If
            Next
            Return l
        End Function

        ''' <summary>Applies t to the stored geometry (and to text/symbol angle and scale).</summary>
        Friend Shared Sub TransformEntity(e As CADEntity, t As Aff)
            For i As Integer = 0 To e.P.Count - 1
                e.P(i) = t.Apply(e.P(i))
            Next
            If e.Kind = Kind.KIND_TEXT OrElse e.Kind = Kind.KIND_SYMBOL Then
                Dim ux As Double = t.A * Math.Cos(e.Angle) + t.B * Math.Sin(e.Angle)
                Dim uy As Double = t.C * Math.Cos(e.Angle) + t.D * Math.Sin(e.Angle)
                Dim f As Double = Math.Sqrt(Math.Abs(t.Det))
                e.Angle = Math.Atan2(uy, ux)
                If e.Kind = Kind.KIND_TEXT Then
                    e.Height *= f
                Else
                    e.SX *= Math.Sqrt(ux * ux + uy * uy)
                    e.SY *= If(t.Det < 0, -1, 1) * f * f / Math.Max(0.000000001, Math.Sqrt(ux * ux + uy * uy))
                End If
            ElseIf e.Kind = Kind.KIND_BITMAP Then
                Dim a As DPt = e.P(0), b As DPt = e.P(1)
                e.P(0) = New DPt(Math.Min(a.X, b.X), Math.Min(a.Y, b.Y)) : e.P(1) = New DPt(Math.Max(a.X, b.X), Math.Max(a.Y, b.Y))
            End If
        End Sub

        Friend Function Extents(ents As IEnumerable(Of CADEntity), ByRef minX As Double, ByRef minY As Double, ByRef maxX As Double, ByRef maxY As Double) As Boolean
            Dim any As Boolean = False
            minX = Double.MaxValue : minY = Double.MaxValue : maxX = Double.MinValue : maxY = Double.MinValue
            For Each e As CADEntity In ents
                Dim pts As New List(Of DPt)
                If e.Kind = Kind.KIND_SYMBOL Then
                    For Each s As CADEntity In Expand(e)
                        pts.AddRange(Outline(s))
                    Next
                    If pts.Count = 0 Then pts.Add(e.P(0))
                Else
                    pts = Outline(e)
                End If
                For Each p As DPt In pts
                    minX = Math.Min(minX, p.X) : minY = Math.Min(minY, p.Y)
                    maxX = Math.Max(maxX, p.X) : maxY = Math.Max(maxY, p.Y)
                    any = True
                Next
            Next
            If Not any Then minX = 0 : minY = 0 : maxX = 0 : maxY = 0
            Return any
        End Function

        Friend Shared Function SegDist(p As DPt, a As DPt, b As DPt) As Double
            Dim dx As Double = b.X - a.X, dy As Double = b.Y - a.Y, l2 As Double = dx * dx + dy * dy
            Dim t As Double = If(l2 = 0, 0, Math.Max(0, Math.Min(1, ((p.X - a.X) * dx + (p.Y - a.Y) * dy) / l2)))
            Return Dist(p, New DPt(a.X + t * dx, a.Y + t * dy))
        End Function

        Friend Function DistToEntity(e As CADEntity, p As DPt) As Double
            Dim best As Double = Double.MaxValue
            Dim parts As List(Of CADEntity) = If(e.Kind = Kind.KIND_SYMBOL, Expand(e), New List(Of CADEntity) From {e})
            For Each s As CADEntity In parts
                Dim l As List(Of DPt) = Outline(s)
                If l.Count = 1 Then best = Math.Min(best, Dist(p, l(0)))
                For i As Integer = 1 To l.Count - 1
                    best = Math.Min(best, SegDist(p, l(i - 1), l(i)))
                Next
                If s.Kind = Kind.KIND_TEXT OrElse s.Kind = Kind.KIND_BITMAP Then
                    Dim x0, y0, x1, y1 As Double
                    Extents({s}, x0, y0, x1, y1)
                    If p.X >= x0 AndAlso p.X <= x1 AndAlso p.Y >= y0 AndAlso p.Y <= y1 Then best = 0
                End If
            Next
            Return best
        End Function

        ' ---------------------------------------------------------------- shared geometry
        ''' <summary>Point at distance along the line (x1,y1)-(x2,y2) from (fromX,fromY), towards the far end.</summary>
        Public Shared Function LocatePointAlongALine(x1 As Double, y1 As Double, x2 As Double, y2 As Double, fromX As Double, fromY As Double, distance As Double, ByRef x As Double, ByRef y As Double) As Long
            Dim l As Double = Math.Sqrt((x2 - x1) ^ 2 + (y2 - y1) ^ 2)
            If l = 0 Then x = fromX : y = fromY : Return 1
            Dim ux As Double = (x2 - x1) / l, uy As Double = (y2 - y1) / l
            If (fromX - x1) * ux + (fromY - y1) * uy > l / 2 Then ux = -ux : uy = -uy
            x = fromX + ux * distance : y = fromY + uy * distance
            Return 0
        End Function

        ''' <summary>Point at distance along the arc through the three points from (fromX,fromY): from the start
        ''' towards the end, or from the end back when fromX,fromY is nearer the end.</summary>
        Public Shared Function LocatePointAlongAnArc(x1 As Double, y1 As Double, x2 As Double, y2 As Double, x3 As Double, y3 As Double, fromX As Double, fromY As Double, distance As Double, ByRef x As Double, ByRef y As Double) As Long
            Dim c As DPt, r, a0, sw As Double
            Dim p0 As New DPt(x1, y1), p2 As New DPt(x3, y3), f As New DPt(fromX, fromY)
            If Not Arc3(p0, New DPt(x2, y2), p2, c, r, a0, sw) Then
                Return LocatePointAlongALine(x1, y1, x3, y3, fromX, fromY, distance, x, y) + 2
            End If
            Dim dirn As Double = Math.Sign(sw)
            If Dist(f, p2) < Dist(f, p0) Then dirn = -dirn
            Dim a As Double = Math.Atan2(fromY - c.Y, fromX - c.X) + dirn * distance / r
            x = c.X + r * Math.Cos(a) : y = c.Y + r * Math.Sin(a)
            Return 0
        End Function

        Public Const POINTS_OK As Long = 0
        Public Const VERTICAL_LINE As Long = 1
        Public Const HORIZONTAL_LINE As Long = 2
        Public Const ARC_INVALID As Long = 3
        Public Const IDENTICAL_POINTS As Long = 4
        Public Const POINT1_OFF_ARC As Long = 5
        Public Const POINT2_OFF_ARC As Long = 6
        Public Const POINTS_OFF_ARC As Long = 7
        Public Const NO_INTERSECTION As Long = 8

        ''' <summary>Where the (unbounded) line through the two points meets the circle of the arc through the
        ''' three points; the points come in order along the line from its first point. The answer says
        ''' whether they lie on the arc itself.</summary>
        Public Shared Function ComputeLineArcIntersection(lx1 As Double, ly1 As Double, lx2 As Double, ly2 As Double, ax1 As Double, ay1 As Double, ax2 As Double, ay2 As Double, ax3 As Double, ay3 As Double, ByRef i1x As Double, ByRef i1y As Double, ByRef i2x As Double, ByRef i2y As Double) As Long
            If lx1 = lx2 AndAlso ly1 = ly2 Then Return IDENTICAL_POINTS
            Dim c As DPt, r, a0, sw As Double
            If Not Arc3(New DPt(ax1, ay1), New DPt(ax2, ay2), New DPt(ax3, ay3), c, r, a0, sw) Then Return ARC_INVALID
            Dim dx As Double = lx2 - lx1, dy As Double = ly2 - ly1
            Dim fx As Double = lx1 - c.X, fy As Double = ly1 - c.Y
            Dim qa As Double = dx * dx + dy * dy, qb As Double = 2 * (fx * dx + fy * dy), qc As Double = fx * fx + fy * fy - r * r
            Dim disc As Double = qb * qb - 4 * qa * qc
            If disc < 0 Then Return NO_INTERSECTION
            Dim s As Double = Math.Sqrt(disc)
            Dim t1 As Double = (-qb - s) / (2 * qa), t2 As Double = (-qb + s) / (2 * qa)
            i1x = lx1 + t1 * dx : i1y = ly1 + t1 * dy
            i2x = lx1 + t2 * dx : i2y = ly1 + t2 * dy
            Dim on1 As Boolean = OnArc(c, a0, sw, i1x, i1y), on2 As Boolean = OnArc(c, a0, sw, i2x, i2y)
            If on1 AndAlso on2 Then Return POINTS_OK
            If on2 Then Return POINT1_OFF_ARC
            If on1 Then Return POINT2_OFF_ARC
            Return POINTS_OFF_ARC
        End Function

        Private Shared Function OnArc(c As DPt, a0 As Double, sw As Double, x As Double, y As Double) As Boolean
            Dim a As Double = Norm2Pi(Math.Atan2(y - c.Y, x - c.X) - a0)
            If sw >= 0 Then Return a <= sw + 0.000000001 OrElse a >= 2 * Math.PI - 0.000000001
            Return a = 0 OrElse a >= 2 * Math.PI + sw - 0.000000001
        End Function

        ''' <summary>Direction of the line from the first point to the second, in radians.</summary>
        Public Shared Function ComputeLineAngle(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Double
            Return Norm2Pi(Math.Atan2(y2 - y1, x2 - x1))
        End Function

    End Class

End Namespace
