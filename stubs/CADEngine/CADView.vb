' Stand-in for the third-party CAD control CADEngine.NET.CADControl: the view (zoom, pan, redraw),
' painting the visible entities in their colours, and printing. There is no printer here: PrintFile
' renders the drawing's pages (tiles) at the scale asked to PNG files in the program folder's
' Printouts\ (the printer stand-in), and keeps a copy of the printed drawing in the reprint folder.
Imports System.Drawing.Drawing2D
Imports System.IO

Namespace CADEngine.NET

    ''' <summary>Maps drawing units (inches, y up) to pixels (y down).</summary>
    Friend Class ViewMap
        Friend S As Double = 10
        Friend CX As Double, CY As Double
        Friend W As Integer = 1, H As Integer = 1
        Friend Function ToScreen(p As DPt) As PointF
            Return New PointF(CSng(W / 2 + (p.X - CX) * S), CSng(H / 2 - (p.Y - CY) * S))
        End Function
        Friend Function ToWorld(x As Double, y As Double) As DPt
            Return New DPt(CX + (x - W / 2) / S, CY - (y - H / 2) / S)
        End Function
        ''' <summary>The window x0,y0-x1,y1 fitted into w x h pixels, with a margin (a fraction of the size).</summary>
        Friend Shared Function Fit(x0 As Double, y0 As Double, x1 As Double, y1 As Double, w As Integer, h As Integer, margin As Double) As ViewMap
            Dim v As New ViewMap With {.W = Math.Max(1, w), .H = Math.Max(1, h), .CX = (x0 + x1) / 2, .CY = (y0 + y1) / 2}
            Dim dw As Double = Math.Max(x1 - x0, 0.000001), dh As Double = Math.Max(y1 - y0, 0.000001)
            v.S = Math.Min(v.W / dw, v.H / dh) / (1 + 2 * margin)
            Return v
        End Function
    End Class

    Partial Public Class CADControl

        Private mWin() As Double                 ' the zoom window asked for: minX, minY, maxX, maxY
        Private mZoomStack As New Stack(Of Double())
        Private mShowScroll As Boolean
        Private mPreview As Boolean
        Private mConstructionPts As Boolean
        Private mHandlePts As Boolean
        Private mAutoFocus As Boolean = True

        Friend Function View() As ViewMap
            If mWin Is Nothing Then ZoomExtents(Live(), False)
            Return ViewMap.Fit(mWin(0), mWin(1), mWin(2), mWin(3), ClientSize.Width, ClientSize.Height, 0.03)
        End Function

        Friend Function PickTolerance() As Double
            Return 6 / View().S
        End Function

        Private Sub SetWindow(x0 As Double, y0 As Double, x1 As Double, y1 As Double, Optional remember As Boolean = True)
            If remember AndAlso mWin IsNot Nothing Then mZoomStack.Push(mWin)
            If x1 - x0 < 0.000001 Then x0 -= 0.5 : x1 += 0.5
            If y1 - y0 < 0.000001 Then y0 -= 0.5 : y1 += 0.5
            mWin = {Math.Min(x0, x1), Math.Min(y0, y1), Math.Max(x0, x1), Math.Max(y0, y1)}
            Invalidate()
        End Sub

        Private Sub ZoomExtents(ents As IEnumerable(Of CADEntity), remember As Boolean)
            Dim x0, y0, x1, y1 As Double
            If Not Extents(ents.Where(Function(e) Not mHidden.Contains(e.Layer)), x0, y0, x1, y1) Then x0 = 0 : y0 = 0 : x1 = 10 : y1 = 10
            SetWindow(x0, y0, x1, y1, remember)
        End Sub

        Public Sub ZoomAllTool()
            ZoomExtents(Live(), True)
        End Sub

        Public Sub DelayZoomAllTool(delayMs As Integer)
            ZoomAllTool()
        End Sub

        Private Sub ZoomBy(f As Double)
            If mWin Is Nothing Then ZoomAllTool()
            Dim cx As Double = (mWin(0) + mWin(2)) / 2, cy As Double = (mWin(1) + mWin(3)) / 2
            Dim hw As Double = (mWin(2) - mWin(0)) / 2 * f, hh As Double = (mWin(3) - mWin(1)) / 2 * f
            SetWindow(cx - hw, cy - hh, cx + hw, cy + hh)
        End Sub

        Public Sub ZoomInTool()
            ZoomBy(0.5)
        End Sub

        Public Sub ZoomOutTool()
            ZoomBy(2)
        End Sub

        Public Sub ZoomPreviousTool()
            If mZoomStack.Count > 0 Then mWin = mZoomStack.Pop() : Invalidate()
        End Sub

        Public Sub ZoomSelectedTool()
            If IsAnythingSelected() Then ZoomExtents(Selected(), True)
        End Sub

        Public Sub GetCurrentZoom(ByRef minX As Double, ByRef minY As Double, ByRef maxX As Double, ByRef maxY As Double)
            If mWin Is Nothing Then ZoomExtents(Live(), False)
            minX = mWin(0) : minY = mWin(1) : maxX = mWin(2) : maxY = mWin(3)
        End Sub

        Public Sub RedrawTool()
            Invalidate()
        End Sub

        Public Sub ShowScrollBars(show As Boolean)
            mShowScroll = show
        End Sub

        Public Sub SetPreviewMode(preview As Boolean)
            mPreview = preview
        End Sub

        Public Sub SetConstructionPoint(show As Boolean)
            mConstructionPts = show
            Invalidate()
        End Sub

        Public Function GetConstructionPoint() As Boolean
            Return mConstructionPts
        End Function

        Public Sub SetHandlePoint(show As Boolean)
            mHandlePts = show
            Invalidate()
        End Sub

        Public Sub SetAutoFocus(auto As Boolean)
            mAutoFocus = auto
        End Sub

        ' ---------------------------------------------------------------- painting
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.SmoothingMode = SmoothingMode.AntiAlias
            Dim v As ViewMap = View()
            Render(e.Graphics, v, False, 0, True)
            PaintTool(e.Graphics, v)
        End Sub

        Private Shared Function DashOf(lineType As Integer) As Single()
            Select Case lineType
                Case 0 : Return Nothing
                Case 18, 1 : Return {6, 3}
                Case 26, 2 : Return {3, 3}
                Case 37, 3 : Return {9, 3, 2, 3}
                Case 38, 4 : Return {9, 3, 2, 3, 2, 3}
                Case 41, 5 : Return {1, 3}
                Case 44 : Return {12, 4}
                Case 47 : Return {4, 2, 1, 2}
                Case Else : Return {5, 2}
            End Select
        End Function

        ''' <summary>Draws the visible entities. black: all in black; lineWidth: pixel width for every line (0 = the entities' own).</summary>
        Friend Sub Render(g As Graphics, v As ViewMap, black As Boolean, lineWidth As Integer, Optional screen As Boolean = False)
            For Each e As CADEntity In Live().ToList()
                If mHidden.Contains(e.Layer) Then Continue For
                Dim parts As List(Of CADEntity) = If(e.Kind = Kind.KIND_SYMBOL, Expand(e), New List(Of CADEntity) From {e})
                For Each s As CADEntity In parts
                    If e.Kind = Kind.KIND_SYMBOL AndAlso s.Color.IsEmpty Then s.Color = e.Color
                    DrawEntity(g, v, s, black, lineWidth, screen AndAlso e.Selected)
                Next
            Next
        End Sub

        Private Sub DrawEntity(g As Graphics, v As ViewMap, e As CADEntity, black As Boolean, lineWidth As Integer, sel As Boolean)
            Dim col As Color = If(black, Color.Black, If(e.Color.IsEmpty, Color.Black, e.Color))
            If col.ToArgb() = BackColor.ToArgb() AndAlso Not black Then col = Color.Black
            If sel Then col = Color.FromArgb(255, 0, 160)
            Using pen As New Pen(col, If(lineWidth > 0, lineWidth, Math.Max(1, e.Width)))
                Dim dash As Single() = DashOf(e.LineType)
                If sel Then dash = {3, 2}
                If dash IsNot Nothing Then pen.DashPattern = dash
                Select Case e.Kind
                    Case Kind.KIND_POINT
                        Dim p As PointF = v.ToScreen(e.P(0))
                        g.DrawLine(pen, p.X - 3, p.Y, p.X + 3, p.Y) : g.DrawLine(pen, p.X, p.Y - 3, p.X, p.Y + 3)
                    Case Kind.KIND_TEXT, Kind.KIND_DIMENSION
                        If e.Kind = Kind.KIND_DIMENSION Then
                            g.DrawLine(pen, v.ToScreen(e.P(0)), v.ToScreen(e.P(1)))
                        End If
                        Dim px As Single = CSng(Math.Max(1, e.Height * v.S))
                        Try
                            Using f As New Font(If(e.Font, "Arial"), px, GraphicsUnit.Pixel), br As New SolidBrush(col)
                                Dim st As GraphicsState = g.Save()
                                Dim p As PointF = v.ToScreen(e.P(If(e.Kind = Kind.KIND_DIMENSION, 2, 0)))
                                g.TranslateTransform(p.X, p.Y)
                                g.RotateTransform(CSng(-ToDegrees(e.Angle)))
                                Dim lines() As String = e.Text.Replace(vbCrLf, vbLf).Split(CChar(vbLf))
                                For i As Integer = 0 To lines.Length - 1
                                    g.DrawString(lines(i), f, br, 0, -px * (1.2F + (lines.Length - 1 - i) * 1.2F) + px * 0.2F)
                                Next
                                g.Restore(st)
                            End Using
                        Catch ex As Exception
                        End Try
                    Case Kind.KIND_BITMAP
                        Try
                            Using img As Image = ReadImage(e.Text)
                                Dim a As PointF = v.ToScreen(New DPt(e.P(0).X, e.P(1).Y)), b As PointF = v.ToScreen(New DPt(e.P(1).X, e.P(0).Y))
                                g.DrawImage(img, New RectangleF(a.X, a.Y, b.X - a.X, b.Y - a.Y))
                            End Using
                        Catch ex As Exception
                            g.DrawPolygon(pen, Outline(e).Select(Function(p) v.ToScreen(p)).ToArray())
                        End Try
                    Case Else
                        Dim pts() As PointF = Outline(e).Select(Function(p) v.ToScreen(p)).ToArray()
                        If pts.Length > 1 Then
                            If e.Fill AndAlso mFillDisplay Then
                                Using br As New SolidBrush(col)
                                    g.FillPolygon(br, pts)
                                End Using
                            End If
                            g.DrawLines(pen, pts)
                        End If
                End Select
                If mHandlePts AndAlso sel Then
                    For Each p As DPt In e.P
                        Dim q As PointF = v.ToScreen(p)
                        g.DrawRectangle(Pens.Blue, q.X - 2, q.Y - 2, 4, 4)
                    Next
                End If
            End Using
        End Sub

        ' ---------------------------------------------------------------- printing
        Private mPrintScale As Integer
        Private mPrintBlack As Boolean
        Private mPrintWidth As Integer
        Private mPrintHelp As String = ""
        Private mReprintFolder As String = ""
        Private mPrintSetup As Boolean
        Private mEnablePrintScale As Boolean
        Private mEnableTiles As Boolean
        Private mEnablePieces As Boolean
        Private mMarkStyle As Short = -1
        Private mReprint As Boolean

        ''' <summary>Print scale in per cent of full size; 0 prints at full size (1:1).</summary>
        Public Sub SetPrintScale(scale As Integer)
            mPrintScale = scale
        End Sub

        Public Sub SetPrintAllToBlack(black As Boolean)
            mPrintBlack = black
        End Sub

        Public Sub SetPrintLineWidth(width As Integer)
            mPrintWidth = width
        End Sub

        Public Sub SetPrintHelpFile(htmlPath As String)
            mPrintHelp = htmlPath
        End Sub

        Public Sub SetRestorePrintFolder(folder As String)
            mReprintFolder = folder
        End Sub

        Public Sub SetPrintSetup(show As Boolean)
            mPrintSetup = show
        End Sub

        Public Sub EnablePrintScale(enable As Boolean)
            mEnablePrintScale = enable
        End Sub

        Public Sub EnableTileSelect(enable As Boolean)
            mEnableTiles = enable
        End Sub

        Public Sub EnablePieceSelect(enable As Boolean)
            mEnablePieces = enable
        End Sub

        Public Sub SetPrintReferenceMarkStyle(style As Short)
            mMarkStyle = style
        End Sub

        Public Sub SetReprint(reprint As Boolean)
            mReprint = reprint
        End Sub

        ''' <summary>The folder where printed pages go: Printouts\ in the folder of the entry program.</summary>
        Friend Shared Function PrintoutFolder() As String
            Dim a As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), GetType(CADControl).Assembly)
            Return Path.Combine(Path.GetDirectoryName(a.Location), "Printouts")
        End Function

        ''' <summary>Prints a saved .las drawing: letter pages (8.5 x 11 in, 100 pixels to the inch, 0.25 in
        ''' margins) tiling the drawing at the print scale, written as name_pN.png to Printouts\. A copy of the
        ''' drawing goes to the reprint folder unless this is a reprint.</summary>
        Public Sub PrintFile(lasFileName As String)
            Try
                Dim c As New CADControl
                If Not c.LoadLAS(lasFileName) Then Exit Sub
                Dim x0, y0, x1, y1 As Double
                c.Extents(c.Live().Where(Function(e) Not c.mHidden.Contains(e.Layer)), x0, y0, x1, y1)
                Const dpi As Integer = 100
                Dim f As Double = If(mPrintScale > 0, mPrintScale / 100.0, 1.0)
                Dim tw As Double = 8.0 / f, th As Double = 10.5 / f
                Dim nx As Integer = Math.Max(1, CInt(Math.Ceiling((x1 - x0) / tw - 0.000001)))
                Dim ny As Integer = Math.Max(1, CInt(Math.Ceiling((y1 - y0) / th - 0.000001)))
                Dim dir As String = PrintoutFolder()
                Directory.CreateDirectory(dir)
                Dim name As String = Path.GetFileNameWithoutExtension(lasFileName)
                For Each old As String In Directory.GetFiles(dir, name & "_p*.png")
                    File.Delete(old)
                Next
                Dim page As Integer = 0
                For row As Integer = ny - 1 To 0 Step -1
                    For col As Integer = 0 To nx - 1
                        page += 1
                        Using bmp As New Bitmap(CInt(8.5 * dpi), 11 * dpi)
                            bmp.SetResolution(dpi, dpi)
                            Using g As Graphics = Graphics.FromImage(bmp)
                                g.Clear(Color.White)
                                g.SmoothingMode = SmoothingMode.AntiAlias
                                Dim v As New ViewMap With {.W = bmp.Width, .H = bmp.Height, .S = dpi * f,
                                    .CX = x0 + col * tw + tw / 2, .CY = y0 + row * th + th / 2}
                                g.SetClip(New Rectangle(dpi \ 4, dpi \ 4, 8 * dpi, CInt(10.5 * dpi)))
                                c.Render(g, v, mPrintBlack, mPrintWidth)
                                g.ResetClip()
                                If mMarkStyle >= 0 Then
                                    Using p As New Pen(Color.Black)
                                        For Each pt As Point In {New Point(dpi \ 4, dpi \ 4), New Point(dpi * 33 \ 4, dpi \ 4), New Point(dpi \ 4, dpi * 43 \ 4), New Point(dpi * 33 \ 4, dpi * 43 \ 4)}
                                            g.DrawEllipse(p, pt.X - 8, pt.Y - 8, 16, 16)
                                            g.DrawLine(p, pt.X - 12, pt.Y, pt.X + 12, pt.Y) : g.DrawLine(p, pt.X, pt.Y - 12, pt.X, pt.Y + 12)
                                        Next
                                    End Using
                                    g.DrawString(page & " (" & (ny - row) & "," & (col + 1) & ")", New Font("Arial", 10), Brushes.Black, dpi \ 2, dpi * 43 \ 4 - 6)
                                End If
                            End Using
                            bmp.Save(Path.Combine(dir, name & "_p" & page & ".png"), Imaging.ImageFormat.Png)
                        End Using
                    Next
                Next
                If Not mReprint AndAlso mReprintFolder <> "" Then
                    Directory.CreateDirectory(mReprintFolder)
                    Dim dest As String = Path.Combine(mReprintFolder, Path.GetFileName(lasFileName))
                    If Not String.Equals(Path.GetFullPath(dest), Path.GetFullPath(lasFileName), StringComparison.OrdinalIgnoreCase) Then File.Copy(lasFileName, dest, True)
                End If
                mReprint = False
                c.Dispose()
            Catch ex As Exception
            End Try
        End Sub

    End Class

End Namespace
