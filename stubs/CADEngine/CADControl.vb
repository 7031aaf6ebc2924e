' Stand-in for the third-party CAD control CADEngine.NET.CADControl (a UserControl that keeps a
' drawing of lines, arcs, circles, points, text, curves, symbols and images). This part: the entity
' table, the current defaults (-1 handles), adding, walking and querying entities, attribute setters.
Imports System.ComponentModel

Namespace CADEngine.NET

    Public Class CADControl
        Inherits UserControl

        Public ReadOnly KIND_SYMBOL As Integer = Kind.KIND_SYMBOL

        Friend mEnts As New List(Of CADEntity)
        Friend mDefs As New Dictionary(Of String, SymDef)(StringComparer.OrdinalIgnoreCase)
        Friend mByHandle As New Dictionary(Of Long, CADEntity)
        Friend mSection As List(Of CADEntity)
        Private mWalk As Integer = -1
        Private mSelWalk As Integer = -1
        Private mNextHandle As Long = 1
        Private mLast As Long = -1
        Private mCurrent As Long = -1
        Friend mDefault As New CADEntity
        Friend mHidden As New HashSet(Of Integer)
        Friend mLocked As New HashSet(Of Integer)
        Private mSALayer As Integer = 1
        Private mSAColor As Color = Color.Black
        Private mDimHeight As Double = 0.125
        Private mDimText As String = ""
        Private mDefNames As List(Of String)
        Private mDefIdx As Integer

        Public Event DrawingModified()

        Public Sub New()
            mSection = mEnts
            DoubleBuffered = True
            BackColor = Color.White
            SetStyle(ControlStyles.Selectable, True)
            mDefault.Handle = -1
        End Sub

        ' ---------------------------------------------------------------- entity table
        Friend Function Ent(h As Long) As CADEntity
            Dim e As CADEntity = Nothing
            If h = -1 Then Return mDefault
            If mByHandle.TryGetValue(h, e) Then Return e
            Return Nothing
        End Function

        Friend Function NewEntity(kind As Integer, ParamArray pts() As Double) As CADEntity
            Dim e As CADEntity = mDefault.Clone()
            e.Kind = kind : e.Erased = False : e.Handle = mNextHandle
            mNextHandle += 1
            e.P.Clear()
            For i As Integer = 0 To pts.Length - 2 Step 2
                e.P.Add(New DPt(pts(i), pts(i + 1)))
            Next
            e.XData.Clear()
            Return e
        End Function

        ''' <summary>Puts the entity into the current section (the drawing or a definition).</summary>
        Friend Function AddEntity(e As CADEntity) As Boolean
            If e.Handle <= 0 Then e.Handle = mNextHandle : mNextHandle += 1
            mSection.Add(e)
            mByHandle(e.Handle) = e
            mLast = e.Handle
            mCurrent = e.Handle
            Modified()
            Return True
        End Function

        Friend mLoading As Boolean

        ''' <summary>Repaints and tells the host the drawing changed (not while a file is being opened).</summary>
        Friend Sub Modified()
            Invalidate()
            If Not mLoading Then RaiseEvent DrawingModified()
        End Sub

        Friend Function Live() As IEnumerable(Of CADEntity)
            Return mEnts.Where(Function(x) Not x.Erased)
        End Function

        ' ---------------------------------------------------------------- adding entities
        Public Function AddLine(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Boolean
            Return AddEntity(NewEntity(Kind.KIND_LINE, x1, y1, x2, y2))
        End Function

        Public Function AddPoint(x As Double, y As Double) As Boolean
            Return AddEntity(NewEntity(Kind.KIND_POINT, x, y))
        End Function

        Public Function AddArc(x1 As Double, y1 As Double, x2 As Double, y2 As Double, x3 As Double, y3 As Double) As Boolean
            Return AddEntity(NewEntity(Kind.KIND_ARC, x1, y1, x2, y2, x3, y3))
        End Function

        Public Function AddCircle(cx As Double, cy As Double, px As Double, py As Double) As Boolean
            Return AddEntity(NewEntity(Kind.KIND_CIRCLE, cx, cy, px, py))
        End Function

        Public Function AddParabola(x1 As Double, y1 As Double, x2 As Double, y2 As Double, x3 As Double, y3 As Double) As Boolean
            Return AddEntity(NewEntity(Kind.KIND_SPLINE, x1, y1, x2, y2, x3, y3))
        End Function

        Friend Function AddRectangle(x1 As Double, y1 As Double, x2 As Double, y2 As Double) As Boolean
            Return AddEntity(NewEntity(Kind.KIND_RECTANGLE, x1, y1, x2, y1, x2, y2, x1, y2))
        End Function

        Public Function AddText(x As Double, y As Double, text As String) As Boolean
            Dim e As CADEntity = NewEntity(Kind.KIND_TEXT, x, y)
            e.Text = If(text, "")
            Return AddEntity(e)
        End Function

        Public Function AddSymbol(name As String, x As Double, y As Double) As Boolean
            If Not mDefs.ContainsKey(If(name, "")) Then Return False
            Dim e As CADEntity = NewEntity(Kind.KIND_SYMBOL, x, y)
            e.Text = mDefs(name).Name : e.Angle = 0 : e.SX = 1 : e.SY = 1
            Return AddEntity(e)
        End Function

        Public Function SymbolPlace(name As String, x As Double, y As Double) As Boolean
            Return AddSymbol(name, x, y)
        End Function

        Private mBitmapPPI As Integer = 100

        Public Sub SetBitmapPixelsPerInch(ppi As Integer)
            If ppi > 0 Then mBitmapPPI = ppi
        End Sub

        ''' <summary>Reads an image through the file system (Image.FromFile under Mono does not take MONO_IOMAP paths).</summary>
        Friend Shared Function ReadImage(fileName As String) As Image
            Return Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fileName)))
        End Function

        ''' <summary>Places an image with its lower left corner at the origin, mBitmapPPI pixels to the inch.</summary>
        Public Function AddBitmapEntity(fileName As String) As Boolean
            Try
                Dim w As Double, hgt As Double
                Using img As Image = ReadImage(fileName)
                    w = img.Width / mBitmapPPI : hgt = img.Height / mBitmapPPI
                End Using
                Dim e As CADEntity = NewEntity(Kind.KIND_BITMAP, 0, 0, w, hgt)
                e.Text = fileName
                Return AddEntity(e)
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function DuplicateEntityWithTransform(h As Long, dx As Double, dy As Double, sx As Double, sy As Double, rotation As Double) As Long
            Dim src As CADEntity = Ent(h)
            If src Is Nothing OrElse h = -1 Then Return -1
            Dim e As CADEntity = src.Clone()
            e.Handle = 0
            Dim c As DPt = src.P(0)
            Dim t As Aff = Aff.Move(dx, dy).After(Aff.Rotate(c.X, c.Y, rotation).After(Aff.Scale(c.X, c.Y, sx, sy)))
            TransformEntity(e, t)
            AddEntity(e)
            Return e.Handle
        End Function

        Public Sub SetDimTextHeight(h As Long, height As Double)
            mDimHeight = height
        End Sub

        Public Sub SetDimOverwriteString(h As Long, text As String)
            mDimText = If(text, "")
        End Sub

        ' ---------------------------------------------------------------- walking
        Public Function First(ByRef h As Long) As Boolean
            mWalk = -1
            Return WalkOn(h)
        End Function

        Public Function [Next](ByRef h As Long) As Boolean
            If mWalk < 0 OrElse mWalk >= mSection.Count OrElse mSection(mWalk).Handle <> h Then
                Dim k As Long = h
                mWalk = mSection.FindIndex(Function(x) x.Handle = k)
                If mWalk < 0 Then Return False
            End If
            Return WalkOn(h)
        End Function

        Private Function WalkOn(ByRef h As Long) As Boolean
            Do
                mWalk += 1
                If mWalk >= mSection.Count Then Return False
            Loop While mSection(mWalk).Erased
            h = mSection(mWalk).Handle
            Return True
        End Function

        Public Function Last(ByRef h As Long) As Boolean
            h = mLast
            Return mLast > 0 AndAlso mByHandle.ContainsKey(mLast)
        End Function

        Public Function GetLastHandle() As Long
            Return mLast
        End Function

        Public Function FirstSelected(ByRef h As Long) As Boolean
            mSelWalk = -1
            Return SelOn(h)
        End Function

        Public Function NextSelected(ByRef h As Long) As Boolean
            If mSelWalk < 0 OrElse mSelWalk >= mEnts.Count OrElse mEnts(mSelWalk).Handle <> h Then
                Dim k As Long = h
                mSelWalk = mEnts.FindIndex(Function(x) x.Handle = k)
                If mSelWalk < 0 Then Return False
            End If
            Return SelOn(h)
        End Function

        Private Function SelOn(ByRef h As Long) As Boolean
            Do
                mSelWalk += 1
                If mSelWalk >= mEnts.Count Then Return False
            Loop Until mEnts(mSelWalk).Selected AndAlso Not mEnts(mSelWalk).Erased
            h = mEnts(mSelWalk).Handle
            Return True
        End Function

        Public Function SetCurrentEntity(h As Long) As Boolean
            If Ent(h) Is Nothing Then Return False
            mCurrent = h
            Return True
        End Function

        Public Function GetCurrentEntity(ByRef h As Long) As Boolean
            h = mCurrent
            Return Ent(h) IsNot Nothing AndAlso h <> -1
        End Function

        Public Function IsValid(h As Long) As Boolean
            Dim e As CADEntity = Ent(h)
            Return e IsNot Nothing AndAlso h <> -1 AndAlso Not e.Erased
        End Function

        ' ---------------------------------------------------------------- queries
        Public Function GetKind(h As Long) As Long
            Dim e As CADEntity = Ent(h)
            Return If(e Is Nothing, 0, e.Kind)
        End Function

        Public Function GetLayer(h As Long) As Long
            Dim e As CADEntity = Ent(h)
            Return If(e Is Nothing, -1, e.Layer)
        End Function

        Public Function GetLayerIndex(h As Long) As Long
            Return GetLayer(h)
        End Function

        Public Function GetPoint(h As Long, index As Integer, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse index < 0 OrElse index >= e.P.Count Then Return False
            x = e.P(index).X : y = e.P(index).Y
            Return True
        End Function

        Public Function SetPoint(h As Long, index As Integer, x As Double, y As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse index < 0 OrElse index >= e.P.Count Then Return False
            e.P(index) = New DPt(x, y)
            Modified()
            Return True
        End Function

        Public Function GetArcData(h As Long, ByRef cx As Double, ByRef cy As Double, ByRef radius As Double, ByRef startAngle As Double, ByRef spanAngle As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing Then Return False
            If e.Kind = Kind.KIND_CIRCLE Then
                cx = e.P(0).X : cy = e.P(0).Y
                radius = Dist(e.P(0), e.P(1)) : startAngle = 0 : spanAngle = 2 * Math.PI
                Return True
            End If
            If e.Kind <> Kind.KIND_ARC Then Return False
            Dim c As DPt
            If Not Arc3(e.P(0), e.P(1), e.P(2), c, radius, startAngle, spanAngle) Then Return False
            cx = c.X : cy = c.Y
            Return True
        End Function

        Public Function GetColorRGB(h As Long, ByRef r As Long, ByRef g As Long, ByRef b As Long) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing Then Return False
            r = e.Color.R : g = e.Color.G : b = e.Color.B
            Return True
        End Function

        Public Function GetEntityExtents(h As Long, ByRef minX As Double, ByRef minY As Double, ByRef maxX As Double, ByRef maxY As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            Return Extents({e}, minX, minY, maxX, maxY)
        End Function

        Public Function EntityLength(h As Long, ByRef length As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            length = EntLength(e)
            Return True
        End Function

        Public Function ComputeCenter(h As Long, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            If e.Kind = Kind.KIND_CIRCLE OrElse e.Kind = Kind.KIND_ARC Then
                Dim r, a, s As Double
                Return GetArcData(h, x, y, r, a, s)
            End If
            Dim x0, y0, x1, y1 As Double
            If Not Extents({e}, x0, y0, x1, y1) Then Return False
            x = (x0 + x1) / 2 : y = (y0 + y1) / 2
            Return True
        End Function

        Public Function LocatePointAlongAnEntity(h As Long, fromX As Double, fromY As Double, distance As Double, ByRef x As Double, ByRef y As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            Select Case e.Kind
                Case Kind.KIND_LINE
                    LocatePointAlongALine(e.P(0).X, e.P(0).Y, e.P(1).X, e.P(1).Y, fromX, fromY, distance, x, y)
                Case Kind.KIND_ARC
                    LocatePointAlongAnArc(e.P(0).X, e.P(0).Y, e.P(1).X, e.P(1).Y, e.P(2).X, e.P(2).Y, fromX, fromY, distance, x, y)
                Case Else
                    Dim pl As List(Of DPt) = Outline(e)
                    If pl.Count < 2 Then Return False
                    If Dist(pl(pl.Count - 1), New DPt(fromX, fromY)) < Dist(pl(0), New DPt(fromX, fromY)) Then pl.Reverse()
                    Dim p As DPt = AlongPolyline(pl, distance)
                    x = p.X : y = p.Y
            End Select
            Return True
        End Function

        Public Function FindEntity(x As Double, y As Double) As Long
            Dim best As Long = -1, bestD As Double = PickTolerance()
            For Each e As CADEntity In Live()
                If mHidden.Contains(e.Layer) Then Continue For
                Dim d As Double = DistToEntity(e, New DPt(x, y))
                If d <= bestD Then bestD = d : best = e.Handle
            Next
            Return best
        End Function

        Public Function GetTextString(h As Long) As String
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse (e.Kind <> Kind.KIND_TEXT AndAlso e.Kind <> Kind.KIND_DIMENSION) Then Return ""
            Return e.Text
        End Function

        Public Function GetTextHeight(h As Long) As Double
            Dim e As CADEntity = Ent(h)
            Return If(e Is Nothing, 0, e.Height)
        End Function

        Public Function GetTextAngle(h As Long) As Double
            Dim e As CADEntity = Ent(h)
            Return If(e Is Nothing, 0, e.Angle)
        End Function

        Public Function GetTextFont(h As Long) As String
            Dim e As CADEntity = Ent(h)
            Return If(e Is Nothing, "", e.Font)
        End Function

        Public Function GetSymbolName(h As Long) As String
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse e.Kind <> Kind.KIND_SYMBOL Then Return ""
            Return e.Text
        End Function

        Public Function GetSymAngle(h As Long) As Double
            Dim e As CADEntity = Ent(h)
            Return If(e Is Nothing, 0, e.Angle)
        End Function

        Public Function SetSymAngle(h As Long, angle As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing Then Return False
            e.Angle = angle
            Modified()
            Return True
        End Function

        Public Function GetSymScale(h As Long, ByRef sx As Double, ByRef sy As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing Then Return False
            sx = e.SX : sy = e.SY
            Return True
        End Function

        Public Function SetSymScale(h As Long, sx As Double, sy As Double) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing Then Return False
            e.SX = sx : e.SY = sy
            Modified()
            Return True
        End Function

        Public Function GetXData(h As Long, slot As Integer) As Long
            Dim e As CADEntity = Ent(h)
            Dim v As Long = 0
            If e IsNot Nothing Then e.XData.TryGetValue(slot, v)
            Return v
        End Function

        Public Function SetXData(h As Long, slot As Integer, value As Long) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing Then Return False
            e.XData(slot) = value
            Return True
        End Function

        ' ---------------------------------------------------------------- attribute setters (-1 = default)
        Public Sub SetLayer(Optional h As Long = -1, Optional Layer As Integer = 0)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Layer = Layer : Invalidate()
        End Sub

        Public Sub SetColor(Optional h As Long = -1, Optional Color As Color = Nothing)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Color = Color : Invalidate()
        End Sub

        Public Sub SetLineType(h As Long, lineType As Integer)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.LineType = lineType : Invalidate()
        End Sub

        Public Sub SetLineWidth(h As Long, width As Integer)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Width = width : Invalidate()
        End Sub

        Public Sub SetTextHeight(h As Long, height As Double)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Height = height : Invalidate()
        End Sub

        Public Sub SetTextAngle(h As Long, angle As Double)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Angle = angle : Invalidate()
        End Sub

        Public Sub SetTextFont(h As Long, fontName As String)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Font = If(fontName, "Arial") : Invalidate()
        End Sub

        Public Sub SetTextJustification(h As Long, justify As Short)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Justify = justify : Invalidate()
        End Sub

        Public Sub SetTextString(h As Long, text As String)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Text = If(text, "") : Invalidate()
        End Sub

        Public Sub SetEntityFillFlag(h As Long, fill As Boolean)
            Dim e As CADEntity = Ent(h)
            If e IsNot Nothing Then e.Fill = fill : Invalidate()
        End Sub

        Public Function SetErased(h As Long, erased As Boolean) As Boolean
            Dim e As CADEntity = Ent(h)
            If e Is Nothing OrElse h = -1 Then Return False
            e.Erased = erased
            If erased Then e.Selected = False
            Modified()
            Return True
        End Function

        Public Sub PurgeErased()
            mEnts.RemoveAll(Function(x) x.Erased)
            For Each k As Long In mByHandle.Where(Function(kv) kv.Value.Erased).Select(Function(kv) kv.Key).ToList()
                mByHandle.Remove(k)
            Next
            Invalidate()
        End Sub

        Public Sub Draw(h As Long)
            Invalidate()
        End Sub

        Public Sub SetSeamAllowanceLayer(layer As Integer)
            mSALayer = layer
        End Sub

        Public Sub SetSeamAllowanceColor(c As Color)
            mSAColor = c
        End Sub

        ' ---------------------------------------------------------------- drawing state
        Public Sub ClearDrawing()
            mEnts.Clear()
            mByHandle.Clear()
            For Each d As SymDef In mDefs.Values
                For Each e As CADEntity In d.Ents
                    mByHandle(e.Handle) = e
                Next
            Next
            mSection = mEnts
            mLast = -1 : mCurrent = -1
            Invalidate()
        End Sub

        Public Function IsDrawingEmpty() As Boolean
            Return Not Live().Any()
        End Function

        Public Shared Function ToDegrees(rad As Double) As Double
            Return rad * 180.0 / Math.PI
        End Function

        Public Shared Function ToRadians(deg As Double) As Double
            Return deg * Math.PI / 180.0
        End Function

    End Class

End Namespace
