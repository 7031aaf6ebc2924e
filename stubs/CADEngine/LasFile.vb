' Stand-in for the file formats of the third-party CAD control CADEngine.NET.CADControl: its native
' .las drawings (here a plain text format of the stand-in's own, below), .sym/.las symbol libraries
' (LoadDXFDefs), DXF import/export and PNG export (SaveBitmap).
'
' THE .las FORMAT OF THE STAND-IN (also used for .sym symbol libraries)
' Plain text, UTF-8, one record per line, fields separated by a single TAB character. Numbers are
' written in the invariant culture ('.' as the decimal point). Empty lines and lines that begin
' with '#' are ignored. Records:
'   LAS<TAB>1                              first line, the format and its version (optional on reading)
'   LAYER<TAB>n<TAB>shown<TAB>locked       state of layer n; shown and locked are 1 or 0. A layer
'                                          that has no LAYER line is shown and unlocked.
'   BLOCK<TAB>name<TAB>noexplode           starts the symbol definition "name" (noexplode 1 or 0);
'                                          the ENT lines up to the next ENDBLOCK line are its
'                                          entities, drawn around the base point 0,0
'   ENDBLOCK                               ends the symbol definition
'   ENT<TAB>kind<TAB>layer<TAB>colour<TAB>linetype<TAB>width<TAB>points<TAB>xdata<TAB>text<TAB>height<TAB>angle<TAB>scale<TAB>font<TAB>justify<TAB>fill
'                                          one entity (of the drawing, or of the definition
'                                          above it). Entities keep their order: handles are
'                                          given anew on loading, in file order.
' ENT fields:
'   kind      the GetKind code: 1 line, 2 point, 3 circle, 4 rectangle, 7 text, 8 arc, 10 image,
'             11 dimension, 14 symbol (a reference to a definition), 102 parabola (curve)
'   layer     layer number (integer)
'   colour    R,G,B  each 0-255, e.g. 0,0,255
'   linetype  line type code (integer, 0 = continuous); width: line width in pixels (integer)
'   points    x,y pairs in drawing units (inches), pairs joined by ';', e.g. 0,0;10.5,0
'               1 line: start;end             2 point: the point      3 circle: centre;a point on it
'               4 rectangle: the 4 corners    7 text: insertion point (left end of the base line)
'               8 arc: start;a point on the arc;end (the arc runs from start through the middle point to end)
'               10 image: lower left;upper right corner      11 dimension: first;second point;text position
'               14 symbol: insertion point (where the definition's 0,0 goes)
'               102 parabola: start;the point halfway along;end (the parabola passes through all three)
'   xdata     integer user data as slot=value pairs joined by ';', e.g. 0=201;5=2 (may be empty)
'   text      the text (kinds 7 and 11, a line break written as the two characters \n), the
'             symbol's definition name (14), or the image file's path (10); else empty
'   height    text height in inches (default 0.125)
'   angle     text or symbol rotation in radians, counter-clockwise (default 0)
'   scale     sx,sy of a symbol (default 1,1; a negative value mirrors)
'   font      text font name (default Arial); justify: text justification code (default 0)
'   fill      1 = filled, 0 = not (default 0)
' Trailing fields from "text" on may be left off; they then take the defaults above.
' LoadDXFDefs reads a .las/.sym file for its definitions only: each BLOCK becomes a definition, and
' the file's ENT lines outside any BLOCK, if there are some, form one more definition named after
' the file (its name without folder and extension, e.g. Symbols\Notch.sym gives "Notch"), unless
' the file holds a BLOCK of that name, which is then the definition.
' Example:
'   LAS	1
'   BLOCK	Front	0
'   ENT	1	1	0,0,0	0	1	0,0;10,0	0=201
'   ENDBLOCK
'   ENT	14	1	0,0,0	0	1	2,3		Front	0.125	0	1,1
'   ENT	7	15	0,0,255	0	1	2,5		FRONT\nCut 2	0.5	0
Imports System.Globalization
Imports System.IO
Imports System.Text

Namespace CADEngine.NET

    Partial Public Class CADControl

        Private Shared ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture

        Private Shared Function N(d As Double) As String
            Return d.ToString("R", Inv)
        End Function

        Private Shared Function D(s As String, dflt As Double) As Double
            Dim v As Double
            If Double.TryParse(s, NumberStyles.Float, Inv, v) Then Return v
            Return dflt
        End Function

        Private Shared Function EntLine(e As CADEntity) As String
            Dim sb As New StringBuilder("ENT")
            Dim txt As String = e.Text.Replace(vbTab, " ")
            If e.Kind = Kind.KIND_TEXT OrElse e.Kind = Kind.KIND_DIMENSION Then txt = txt.Replace(vbCrLf, "\n").Replace(vbLf, "\n").Replace(vbCr, "\n")
            For Each f As String In {e.Kind.ToString(), e.Layer.ToString(), e.Color.R & "," & e.Color.G & "," & e.Color.B,
                                     e.LineType.ToString(), e.Width.ToString(),
                                     String.Join(";", e.P.Select(Function(p) N(p.X) & "," & N(p.Y))),
                                     String.Join(";", e.XData.Select(Function(kv) kv.Key & "=" & kv.Value)),
                                     txt, N(e.Height), N(e.Angle), N(e.SX) & "," & N(e.SY), e.Font, e.Justify.ToString(), If(e.Fill, "1", "0")}
                sb.Append(vbTab).Append(f)
            Next
            Return sb.ToString()
        End Function

        Private Shared Function ParseEnt(f() As String) As CADEntity
            Dim e As New CADEntity
            Dim g As Func(Of Integer, String) = Function(i) If(i < f.Length, f(i), "")
            e.Kind = CInt(D(g(1), 1)) : e.Layer = CInt(D(g(2), 0))
            Dim c() As String = g(3).Split(","c)
            If c.Length = 3 Then e.Color = Color.FromArgb(CInt(D(c(0), 0)) And 255, CInt(D(c(1), 0)) And 255, CInt(D(c(2), 0)) And 255)
            e.LineType = CInt(D(g(4), 0)) : e.Width = CInt(D(g(5), 1))
            For Each p As String In g(6).Split(";"c)
                Dim xy() As String = p.Split(","c)
                If xy.Length = 2 Then e.P.Add(New DPt(D(xy(0), 0), D(xy(1), 0)))
            Next
            For Each p As String In g(7).Split(";"c)
                Dim kv() As String = p.Split("="c)
                If kv.Length = 2 Then e.XData(CInt(D(kv(0), 0))) = CLng(D(kv(1), 0))
            Next
            e.Text = g(8)
            If e.Kind = Kind.KIND_TEXT OrElse e.Kind = Kind.KIND_DIMENSION Then e.Text = e.Text.Replace("\n", vbCrLf)
            e.Height = D(g(9), 0.125) : e.Angle = D(g(10), 0)
            Dim s() As String = g(11).Split(","c)
            If s.Length = 2 Then e.SX = D(s(0), 1) : e.SY = D(s(1), 1)
            If g(12) <> "" Then e.Font = g(12)
            e.Justify = CInt(D(g(13), 0)) : e.Fill = g(14) = "1"
            Return e
        End Function

        ''' <summary>Writes the drawing, its layer states and the symbol definitions it uses.</summary>
        Public Function SaveLAS(fileName As String) As Boolean
            Try
                Dim sb As New StringBuilder("LAS" & vbTab & "1" & vbCrLf)
                For Each l As Integer In mHidden.Union(mLocked).Distinct().OrderBy(Function(x) x)
                    sb.Append("LAYER" & vbTab & l & vbTab & If(mHidden.Contains(l), "0", "1") & vbTab & If(mLocked.Contains(l), "1", "0") & vbCrLf)
                Next
                For Each sd As SymDef In mDefs.Values
                    sb.Append("BLOCK" & vbTab & sd.Name & vbTab & If(sd.DoNotExplode, "1", "0") & vbCrLf)
                    For Each e As CADEntity In sd.Ents.Where(Function(x) Not x.Erased)
                        sb.Append(EntLine(e) & vbCrLf)
                    Next
                    sb.Append("ENDBLOCK" & vbCrLf)
                Next
                For Each e As CADEntity In Live()
                    sb.Append(EntLine(e) & vbCrLf)
                Next
                Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(fileName))
                If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
                File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Reads a .las file: its definitions, layer states and (unless defsOnly) its entities,
        ''' moved by dx,dy. Loose entities of a file read as definitions form a definition named after the file.</summary>
        Private Function ReadLAS(fileName As String, defsOnly As Boolean, dx As Double, dy As Double, ByRef loose As List(Of CADEntity)) As Boolean
            loose = New List(Of CADEntity)
            If Not File.Exists(fileName) Then Return False
            Dim cur As SymDef = Nothing
            For Each ln As String In File.ReadAllLines(fileName)
                If ln.Trim() = "" OrElse ln.StartsWith("#") Then Continue For
                Dim f() As String = ln.Split(CChar(vbTab))
                Select Case f(0).Trim().ToUpperInvariant()
                    Case "LAYER"
                        If defsOnly OrElse f.Length < 4 Then Continue For
                        Dim l As Integer = CInt(D(f(1), 0))
                        SetLayerDisplay(l, f(2).Trim() <> "0")
                        SetLayerLock(l, f(3).Trim() = "1")
                    Case "BLOCK"
                        cur = New SymDef With {.Name = If(f.Length > 1, f(1), ""), .DoNotExplode = f.Length > 2 AndAlso f(2).Trim() = "1"}
                    Case "ENDBLOCK"
                        If cur IsNot Nothing Then
                            If mDefs.ContainsKey(cur.Name) Then
                                For Each e As CADEntity In mDefs(cur.Name).Ents
                                    mByHandle.Remove(e.Handle)
                                Next
                            End If
                            mDefs(cur.Name) = cur
                        End If
                        cur = Nothing
                    Case "ENT"
                        Dim e As CADEntity = ParseEnt(f)
                        e.Handle = mNextHandle : mNextHandle += 1
                        mByHandle(e.Handle) = e
                        If cur IsNot Nothing Then
                            cur.Ents.Add(e)
                        Else
                            If Not defsOnly Then TransformEntity(e, Aff.Move(dx, dy))
                            loose.Add(e)
                        End If
                End Select
            Next
            Return True
        End Function

        Public Function LoadLAS(fileName As String) As Boolean
            Try
                If Not File.Exists(fileName) Then Return False
                ClearDrawing()
                mHidden.Clear() : mLocked.Clear()
                Dim l As List(Of CADEntity) = Nothing
                If Not ReadLAS(fileName, False, 0, 0, l) Then Return False
                mLoading = True
                For Each e As CADEntity In l
                    AddEntity(e)
                Next
                ZoomAllTool()
                Return True
            Catch ex As Exception
                Return False
            Finally
                mLoading = False
            End Try
        End Function

        ''' <summary>Loads the symbol definitions of a .las/.sym library (or a DXF's blocks) without drawing anything.</summary>
        Public Function LoadDXFDefs(fileName As String) As Boolean
            Try
                If Not File.Exists(fileName) Then Return False
                Dim l As List(Of CADEntity) = Nothing
                Dim sName As String = Path.GetFileNameWithoutExtension(fileName), had As SymDef = Nothing
                mDefs.TryGetValue(sName, had)
                If IsDxf(fileName) Then
                    l = ReadDXF(fileName)
                Else
                    ReadLAS(fileName, True, 0, 0, l)
                End If
                ' A block of the file's name in the file is the definition: a saved symbol holds it and an insert of it.
                If l.Count > 0 AndAlso (Not mDefs.ContainsKey(sName) OrElse mDefs(sName) Is had) Then
                    Dim sd As New SymDef With {.Name = sName}
                    sd.Ents.AddRange(l)
                    For Each e As CADEntity In l
                        If e.Handle <= 0 Then e.Handle = mNextHandle : mNextHandle += 1
                        mByHandle(e.Handle) = e
                    Next
                    mDefs(sd.Name) = sd
                End If
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Private Shared Function IsDxf(fileName As String) As Boolean
            If Path.GetExtension(fileName).ToLowerInvariant() = ".dxf" Then Return True
            Using r As New StreamReader(fileName)
                Dim s As String = r.ReadLine()
                Return s IsNot Nothing AndAlso s.Trim() = "0"
            End Using
        End Function

        ''' <summary>Adds a .las or DXF file to the drawing, its lower left corner placed at x,y.</summary>
        Public Sub MergeDXFWithPoint(fileName As String, x As Double, y As Double)
            Try
                If Not File.Exists(fileName) Then Exit Sub
                Dim l As List(Of CADEntity) = Nothing
                If IsDxf(fileName) Then l = ReadDXF(fileName) Else ReadLAS(fileName, False, 0, 0, l)
                Dim a, b, c, dd As Double
                Extents(l, a, b, c, dd)
                Dim sec As List(Of CADEntity) = mSection
                mSection = mEnts
                For Each e As CADEntity In l
                    TransformEntity(e, Aff.Move(x - a, y - b))
                    AddEntity(e)
                Next
                mSection = sec
            Catch ex As Exception
            End Try
        End Sub

        Public Function LoadDXF(fileName As String) As Boolean
            Try
                If Not File.Exists(fileName) Then Return False
                ClearDrawing()
                mLoading = True
                For Each e As CADEntity In ReadDXF(fileName)
                    AddEntity(e)
                Next
                ZoomAllTool()
                Return True
            Catch ex As Exception
                Return False
            Finally
                mLoading = False
            End Try
        End Function

        ' ---------------------------------------------------------------- DXF (ASCII, R12 entities)
        Private Shared Sub G(sb As StringBuilder, code As Integer, v As Object)
            sb.Append(code).Append(vbCrLf)
            If TypeOf v Is Double Then sb.Append(N(CDbl(v))) Else sb.Append(v)
            sb.Append(vbCrLf)
        End Sub

        Private Sub DxfEntity(sb As StringBuilder, e As CADEntity)
            Dim head = Sub(t As String)
                           G(sb, 0, t) : G(sb, 8, e.Layer.ToString())
                           G(sb, 62, AciOf(e.Color)) : G(sb, 420, (CInt(e.Color.R) << 16) Or (CInt(e.Color.G) << 8) Or e.Color.B)
                       End Sub
            Dim xd = Sub()
                         If e.XData.Count = 0 Then Exit Sub
                         G(sb, 1001, "CADLAS")
                         For Each kv In e.XData
                             G(sb, 1000, kv.Key & "=" & kv.Value)
                         Next
                     End Sub
            Select Case e.Kind
                Case Kind.KIND_LINE
                    head("LINE") : G(sb, 10, e.P(0).X) : G(sb, 20, e.P(0).Y) : G(sb, 11, e.P(1).X) : G(sb, 21, e.P(1).Y) : xd()
                Case Kind.KIND_POINT
                    head("POINT") : G(sb, 10, e.P(0).X) : G(sb, 20, e.P(0).Y) : xd()
                Case Kind.KIND_CIRCLE
                    head("CIRCLE") : G(sb, 10, e.P(0).X) : G(sb, 20, e.P(0).Y) : G(sb, 40, Dist(e.P(0), e.P(1))) : xd()
                Case Kind.KIND_ARC
                    Dim c As DPt, r, a0, sw As Double
                    If Not Arc3(e.P(0), e.P(1), e.P(2), c, r, a0, sw) Then Exit Select
                    Dim s As Double = If(sw >= 0, a0, a0 + sw)
                    head("ARC") : G(sb, 10, c.X) : G(sb, 20, c.Y) : G(sb, 40, r)
                    G(sb, 50, ToDegrees(Norm2Pi(s))) : G(sb, 51, ToDegrees(Norm2Pi(s + Math.Abs(sw)))) : xd()
                Case Kind.KIND_TEXT, Kind.KIND_DIMENSION
                    head("TEXT") : G(sb, 10, e.P(0).X) : G(sb, 20, e.P(0).Y) : G(sb, 40, e.Height)
                    G(sb, 1, e.Text.Replace(vbCrLf, " ")) : G(sb, 50, ToDegrees(e.Angle)) : xd()
                Case Kind.KIND_SYMBOL
                    head("INSERT") : G(sb, 2, e.Text) : G(sb, 10, e.P(0).X) : G(sb, 20, e.P(0).Y)
                    G(sb, 41, e.SX) : G(sb, 42, e.SY) : G(sb, 50, ToDegrees(e.Angle)) : xd()
                Case Else
                    Dim l As List(Of DPt) = Outline(e)
                    If l.Count < 2 Then Exit Select
                    head("POLYLINE") : G(sb, 66, 1) : G(sb, 70, 0) : xd()
                    For Each p As DPt In l
                        G(sb, 0, "VERTEX") : G(sb, 8, e.Layer.ToString()) : G(sb, 10, p.X) : G(sb, 20, p.Y)
                    Next
                    G(sb, 0, "SEQEND")
            End Select
        End Sub

        Private Shared ReadOnly Aci() As Color = {Color.Black, Color.Red, Color.Yellow, Color.Lime, Color.Cyan, Color.Blue, Color.Magenta, Color.White}

        Private Shared Function AciOf(c As Color) As Integer
            Dim best As Integer = 7, bd As Integer = Integer.MaxValue
            For i As Integer = 1 To 7
                Dim dd As Integer = (CInt(c.R) - Aci(i).R) ^ 2 + (CInt(c.G) - Aci(i).G) ^ 2 + (CInt(c.B) - Aci(i).B) ^ 2
                If dd < bd Then bd = dd : best = i
            Next
            Return best
        End Function

        Public Function SaveDXF(fileName As String) As Boolean
            Try
                Dim sb As New StringBuilder
                G(sb, 0, "SECTION") : G(sb, 2, "BLOCKS")
                For Each sd As SymDef In mDefs.Values
                    G(sb, 0, "BLOCK") : G(sb, 8, "0") : G(sb, 2, sd.Name) : G(sb, 70, 0) : G(sb, 10, 0.0) : G(sb, 20, 0.0)
                    For Each e As CADEntity In sd.Ents.Where(Function(x) Not x.Erased)
                        DxfEntity(sb, e)
                    Next
                    G(sb, 0, "ENDBLK")
                Next
                G(sb, 0, "ENDSEC") : G(sb, 0, "SECTION") : G(sb, 2, "ENTITIES")
                For Each e As CADEntity In Live()
                    DxfEntity(sb, e)
                Next
                G(sb, 0, "ENDSEC") : G(sb, 0, "EOF")
                File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        ''' <summary>Reads the BLOCKS (into the definitions) and ENTITIES of an ASCII DXF file; returns the entities.</summary>
        Private Function ReadDXF(fileName As String) As List(Of CADEntity)
            Dim lines() As String = File.ReadAllLines(fileName)
            Dim pairs As New List(Of KeyValuePair(Of Integer, String))
            For i As Integer = 0 To lines.Length - 2 Step 2
                Dim code As Integer
                If Not Integer.TryParse(lines(i).Trim(), code) Then Exit For
                pairs.Add(New KeyValuePair(Of Integer, String)(code, lines(i + 1).Trim()))
            Next
            Dim result As New List(Of CADEntity), target As List(Of CADEntity) = result
            Dim section As String = "", k As Integer = 0
            Dim poly As CADEntity = Nothing, polyClosed As Boolean
            Dim savedDefault As CADEntity = mDefault
            Do While k < pairs.Count
                If pairs(k).Key <> 0 Then k += 1 : Continue Do
                Dim typ As String = pairs(k).Value.ToUpperInvariant()
                Dim grp As New List(Of KeyValuePair(Of Integer, String))
                k += 1
                Do While k < pairs.Count AndAlso pairs(k).Key <> 0
                    grp.Add(pairs(k)) : k += 1
                Loop
                Dim v = Function(code As Integer, dflt As Double) As Double
                            For Each p In grp
                                If p.Key = code Then Return D(p.Value, dflt)
                            Next
                            Return dflt
                        End Function
                Dim s = Function(code As Integer) As String
                            For Each p In grp
                                If p.Key = code Then Return p.Value
                            Next
                            Return ""
                        End Function
                Dim mk = Function(kd As Integer, pts() As Double) As CADEntity
                             Dim e As CADEntity = NewEntity(kd, pts)
                             Dim lyr As Integer
                             If Integer.TryParse(s(8), lyr) Then e.Layer = lyr
                             Dim tc As String = s(420), ac As Integer = CInt(v(62, 0))
                             If tc <> "" Then
                                 Dim rgb As Integer = CInt(D(tc, 0))
                                 e.Color = Color.FromArgb((rgb >> 16) And 255, (rgb >> 8) And 255, rgb And 255)
                             ElseIf ac >= 1 AndAlso ac <= 7 Then
                                 e.Color = Aci(ac)
                             End If
                             For Each p In grp
                                 If p.Key = 1000 AndAlso p.Value.Contains("=") Then
                                     Dim kv() As String = p.Value.Split("="c)
                                     e.XData(CInt(D(kv(0), 0))) = CLng(D(kv(1), 0))
                                 End If
                             Next
                             target.Add(e)
                             Return e
                         End Function
                Select Case typ
                    Case "SECTION"
                        section = s(2).ToUpperInvariant()
                    Case "BLOCK"
                        Dim sd As New SymDef With {.Name = s(2)}
                        mDefs(sd.Name) = sd
                        target = sd.Ents
                    Case "ENDBLK"
                        target = result
                    Case "LINE"
                        mk(Kind.KIND_LINE, {v(10, 0), v(20, 0), v(11, 0), v(21, 0)})
                    Case "POINT"
                        mk(Kind.KIND_POINT, {v(10, 0), v(20, 0)})
                    Case "CIRCLE"
                        mk(Kind.KIND_CIRCLE, {v(10, 0), v(20, 0), v(10, 0) + v(40, 0), v(20, 0)})
                    Case "ARC"
                        Dim cx As Double = v(10, 0), cy As Double = v(20, 0), r As Double = v(40, 0)
                        Dim a0 As Double = ToRadians(v(50, 0)), a1 As Double = ToRadians(v(51, 0))
                        Dim sw As Double = Norm2Pi(a1 - a0)
                        If sw = 0 Then sw = 2 * Math.PI
                        mk(Kind.KIND_ARC, {cx + r * Math.Cos(a0), cy + r * Math.Sin(a0), cx + r * Math.Cos(a0 + sw / 2), cy + r * Math.Sin(a0 + sw / 2), cx + r * Math.Cos(a0 + sw), cy + r * Math.Sin(a0 + sw)})
                    Case "TEXT", "MTEXT"
                        Dim e As CADEntity = mk(Kind.KIND_TEXT, {v(10, 0), v(20, 0)})
                        e.Text = s(1).Replace("\P", vbCrLf) : e.Height = v(40, 0.125) : e.Angle = ToRadians(v(50, 0))
                    Case "INSERT"
                        Dim e As CADEntity = mk(Kind.KIND_SYMBOL, {v(10, 0), v(20, 0)})
                        e.Text = s(2) : e.SX = v(41, 1) : e.SY = v(42, 1) : e.Angle = ToRadians(v(50, 0))
                    Case "LWPOLYLINE", "SPLINE"
                        Dim xs As New List(Of Double), ys As New List(Of Double)
                        For Each p In grp
                            If p.Key = 10 Then xs.Add(D(p.Value, 0))
                            If p.Key = 20 Then ys.Add(D(p.Value, 0))
                        Next
                        If xs.Count = 0 AndAlso typ = "SPLINE" Then
                            For Each p In grp
                                If p.Key = 11 Then xs.Add(D(p.Value, 0))
                                If p.Key = 21 Then ys.Add(D(p.Value, 0))
                            Next
                        End If
                        Dim n As Integer = Math.Min(xs.Count, ys.Count)
                        For i As Integer = 1 To n - 1
                            mk(Kind.KIND_LINE, {xs(i - 1), ys(i - 1), xs(i), ys(i)})
                        Next
                        If n > 2 AndAlso (CInt(v(70, 0)) And 1) = 1 Then mk(Kind.KIND_LINE, {xs(n - 1), ys(n - 1), xs(0), ys(0)})
                    Case "POLYLINE"
                        poly = mk(Kind.KIND_POINT, {}) : target.Remove(poly) : polyClosed = (CInt(v(70, 0)) And 1) = 1
                    Case "VERTEX"
                        If poly IsNot Nothing Then poly.P.Add(New DPt(v(10, 0), v(20, 0)))
                    Case "SEQEND"
                        If poly IsNot Nothing Then
                            For i As Integer = 1 To poly.P.Count - 1
                                Dim e As CADEntity = poly.Clone()
                                e.Kind = Kind.KIND_LINE : e.Handle = mNextHandle : mNextHandle += 1
                                e.P = New List(Of DPt) From {poly.P(i - 1), poly.P(i)}
                                target.Add(e)
                            Next
                            If polyClosed AndAlso poly.P.Count > 2 Then
                                Dim e As CADEntity = poly.Clone()
                                e.Kind = Kind.KIND_LINE : e.Handle = mNextHandle : mNextHandle += 1
                                e.P = New List(Of DPt) From {poly.P(poly.P.Count - 1), poly.P(0)}
                                target.Add(e)
                            End If
                        End If
                        poly = Nothing
                End Select
            Loop
            For Each sd As SymDef In mDefs.Values
                For Each e As CADEntity In sd.Ents
                    mByHandle(e.Handle) = e
                Next
            Next
            Return result
        End Function

        ' ---------------------------------------------------------------- images
        ''' <summary>Writes a PNG (or JPEG/BMP by the extension; PNG when there is none) of the whole drawing,
        ''' width x height pixels (-1 or less: 800 x 600).</summary>
        Public Sub SaveBitmap(fileName As String, width As Long, height As Long)
            Try
                Dim w As Integer = If(width > 0, CInt(width), 800), hgt As Integer = If(height > 0, CInt(height), 600)
                Dim ext As String = Path.GetExtension(fileName).ToLowerInvariant()
                Dim fmt As Imaging.ImageFormat = Imaging.ImageFormat.Png
                If ext = ".jpg" OrElse ext = ".jpeg" Then
                    fmt = Imaging.ImageFormat.Jpeg
                ElseIf ext = ".bmp" Then
                    fmt = Imaging.ImageFormat.Bmp
                ElseIf ext <> ".png" Then
                    fileName = Path.ChangeExtension(fileName, ".png")
                End If
                Dim x0, y0, x1, y1 As Double
                Extents(Live().Where(Function(e) Not mHidden.Contains(e.Layer)), x0, y0, x1, y1)
                Using bmp As New Bitmap(w, hgt)
                    Using gr As Graphics = Graphics.FromImage(bmp)
                        gr.Clear(Color.White)
                        Render(gr, ViewMap.Fit(x0, y0, x1, y1, w, hgt, 0.05), False, 0)
                    End Using
                    Dim dir As String = Path.GetDirectoryName(Path.GetFullPath(fileName))
                    If Not Directory.Exists(dir) Then Directory.CreateDirectory(dir)
                    ' Through a stream: Bitmap.Save with a file name does not take MONO_IOMAP paths.
                    Using fs As New FileStream(fileName, FileMode.Create)
                        bmp.Save(fs, fmt)
                    End Using
                End Using
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Namespace
