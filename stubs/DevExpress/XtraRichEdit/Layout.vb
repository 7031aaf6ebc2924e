' Stand-in for DevExpress: page layout of the rich-text documents (DevExpress.XtraRichEdit.Layout).
' Lines are broken at word ends by the width of the text, pages by the section's paper size and
' margins; the same pages are drawn on screen, to PNG files and to PDF.
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model

Namespace DevExpress.XtraRichEdit.Model

    Friend Class LaidItem
        Friend Run As TextRun
        Friend X As Single
        Friend Width As Single
        Friend Height As Single
    End Class

    Friend Class LaidLine
        Friend Y As Single
        Friend Height As Single
        Friend Items As New List(Of LaidItem)
        Friend Start As Integer
    End Class

    Friend Class LaidPage
        Friend Section As Section
        Friend Start As Integer
        Friend Length As Integer
        Friend Lines As New List(Of LaidLine)
    End Class

    ''' <summary>Something to draw a page on, in points from the page's top left corner.</summary>
    Friend MustInherit Class PageCanvas
        Friend MustOverride Sub DrawText(s As String, run As TextRun, x As Single, y As Single, w As Single)
        Friend MustOverride Sub DrawPicture(img As Image, x As Single, y As Single, w As Single, h As Single)
    End Class

    Friend Class GdiCanvas
        Inherits PageCanvas
        Private ReadOnly g As Graphics
        Friend Sub New(gr As Graphics)
            g = gr
        End Sub
        Friend Overrides Sub DrawText(s As String, run As TextRun, x As Single, y As Single, w As Single)
            Using f As Font = run.GetFont(), br As New SolidBrush(run.ForeColor)
                g.DrawString(s, f, br, x, y, PageBuilder.Format)
            End Using
        End Sub
        Friend Overrides Sub DrawPicture(img As Image, x As Single, y As Single, w As Single, h As Single)
            g.DrawImage(img, x, y, w, h)
        End Sub
    End Class

    Friend Module PageBuilder
        Friend ReadOnly Format As StringFormat = MakeFormat()
        Private ReadOnly mMeasure As Graphics = MakeMeasure()
        Private Const TabStop As Single = 36

        Private Function MakeFormat() As StringFormat
            Dim sf As StringFormat = DirectCast(StringFormat.GenericTypographic.Clone(), StringFormat)
            sf.FormatFlags = sf.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces Or StringFormatFlags.NoWrap
            Return sf
        End Function

        Private Function MakeMeasure() As Graphics
            Dim g As Graphics = Graphics.FromImage(New Bitmap(1, 1))
            g.PageUnit = GraphicsUnit.Pixel
            Return g
        End Function

        Friend Function PictureSize(img As Image, sngMaxWidth As Single) As SizeF
            Dim w As Single = img.Width * 72.0F / 96.0F, h As Single = img.Height * 72.0F / 96.0F
            If w > sngMaxWidth AndAlso w > 0 Then h = h * sngMaxWidth / w : w = sngMaxWidth
            Return New SizeF(w, h)
        End Function

        Private Function Measure(s As String, run As TextRun) As SizeF
            ' Measured ten times larger, so that hinting at small sizes doesn't skew the widths.
            Using f As Font = run.GetFont(10)
                SyncLock mMeasure
                    Dim sz As SizeF = mMeasure.MeasureString(s, f, PointF.Empty, Format)
                    Return New SizeF(sz.Width / 10, f.GetHeight(mMeasure) / 10)
                End SyncLock
            End Using
        End Function

        ''' <summary>Lays the runs of a model out in lines of the given width.</summary>
        Friend Function LayLines(model As DocModel, sngWidth As Single, ByRef lstBreaks As List(Of Integer)) As List(Of LaidLine)
            Dim lines As New List(Of LaidLine)
            lstBreaks = New List(Of Integer)
            Dim iPos As Integer = 0
            For Each para As List(Of TextRun) In model.Paragraphs()
                Dim line As New LaidLine() With {.Start = iPos}
                Dim x As Single = 0
                Dim emptyHeight As Single = 0
                For Each run As TextRun In para
                    emptyHeight = Math.Max(emptyHeight, Measure("X", run).Height)
                    If run.Picture IsNot Nothing Then
                        Dim sz As SizeF = PictureSize(run.Picture, sngWidth)
                        If x > 0 AndAlso x + sz.Width > sngWidth Then
                            lines.Add(line) : line = New LaidLine() With {.Start = iPos} : x = 0
                        End If
                        line.Items.Add(New LaidItem() With {.Run = run, .X = x, .Width = sz.Width, .Height = sz.Height})
                        x += sz.Width : iPos += run.Text.Length
                        Continue For
                    End If
                    ' Pieces: a word with its trailing spaces, a tab or a page break.
                    Dim s As String = run.Text
                    Dim k As Integer = 0
                    Do While k < s.Length
                        Dim e As Integer = k
                        If s(k) = vbTab OrElse s(k) = ChrW(12) Then
                            e = k + 1
                        Else
                            Do While e < s.Length AndAlso s(e) <> " "c AndAlso s(e) <> vbTab AndAlso s(e) <> ChrW(12) : e += 1 : Loop
                            Do While e < s.Length AndAlso s(e) = " "c : e += 1 : Loop
                        End If
                        Dim piece As String = s.Substring(k, e - k)
                        If piece = ChrW(12) Then
                            If line.Items.Count > 0 Then lines.Add(line)
                            lstBreaks.Add(lines.Count)
                            line = New LaidLine() With {.Start = iPos + 1} : x = 0
                        ElseIf piece = vbTab Then
                            x = (Math.Floor(x / TabStop) + 1) * TabStop
                        Else
                            Dim sz As SizeF = Measure(piece, run)
                            If x > 0 AndAlso x + Measure(piece.TrimEnd(), run).Width > sngWidth Then
                                lines.Add(line) : line = New LaidLine() With {.Start = iPos} : x = 0
                            End If
                            line.Items.Add(New LaidItem() With {.Run = run.Clone(piece), .X = x, .Width = sz.Width, .Height = sz.Height})
                            x += sz.Width
                        End If
                        iPos += piece.Length
                        k = e
                    Loop
                Next
                If line.Items.Count = 0 Then line.Height = If(emptyHeight > 0, emptyHeight, 12)
                lines.Add(line)
                iPos += 1   ' the paragraph mark
            Next
            For Each l As LaidLine In lines
                For Each it As LaidItem In l.Items
                    l.Height = Math.Max(l.Height, it.Height)
                Next
            Next
            Return lines
        End Function

        ''' <summary>Moves the items of centred and right-aligned lines.</summary>
        Private Sub AlignLines(lines As List(Of LaidLine), sngWidth As Single)
            For Each l As LaidLine In lines
                If l.Items.Count = 0 Then Continue For
                Dim align As ParagraphAlignment = l.Items(0).Run.Align
                ' Only centred and right-aligned lines are moved, so justified paragraphs are
                ' drawn flush left in this stub, whereas DevExpress stretches them to the full
                ' text width.
                If align <> ParagraphAlignment.Center AndAlso align <> ParagraphAlignment.Right Then Continue For
                Dim last As LaidItem = l.Items(l.Items.Count - 1)
                Dim w As Single = last.X + If(last.Run.Picture IsNot Nothing, last.Width, Measure(last.Run.Text.TrimEnd(), last.Run).Width)
                Dim dx As Single = If(align = ParagraphAlignment.Center, (sngWidth - w) / 2, sngWidth - w)
                If dx > 0 Then
                    For Each it As LaidItem In l.Items : it.X += dx : Next
                End If
            Next
        End Sub

        ''' <summary>The pages of a document, cached until the document changes.</summary>
        Friend Function Build(doc As Document) As List(Of LaidPage)
            ' Only the first section is laid out, and its page size and margins hold for every
            ' page; DevExpress lays out each section with its own page settings.
            If doc.LayoutCache IsNot Nothing AndAlso doc.LayoutVersion = doc.Version Then Return doc.LayoutCache
            Dim sec As Section = doc.Sections(0)
            Dim sz As SizeF = sec.Page.Size
            Dim m As SectionMargins = sec.Margins
            Dim sngWidth As Single = Math.Max(72, sz.Width - m.Left_ - m.Right_)
            Dim sngBottom As Single = Math.Max(m.Top_ + 72, sz.Height - m.Bottom_)
            Dim breaks As List(Of Integer) = Nothing
            Dim lines As List(Of LaidLine) = LayLines(doc.mModel, sngWidth, breaks)
            AlignLines(lines, sngWidth)
            Dim pages As New List(Of LaidPage)
            Dim page As New LaidPage() With {.Section = sec, .Start = 0}
            Dim y As Single = m.Top_
            For i As Integer = 0 To lines.Count - 1
                Dim l As LaidLine = lines(i)
                If page.Lines.Count > 0 AndAlso (y + l.Height > sngBottom OrElse breaks.Contains(i)) Then
                    pages.Add(page)
                    page = New LaidPage() With {.Section = sec, .Start = l.Start}
                    y = m.Top_
                End If
                l.Y = y
                page.Lines.Add(l)
                y += l.Height
            Next
            pages.Add(page)
            For i As Integer = 0 To pages.Count - 1
                Dim iEnd As Integer = If(i < pages.Count - 1, pages(i + 1).Start, doc.mModel.Length)
                pages(i).Length = Math.Max(0, iEnd - pages(i).Start)
            Next
            doc.LayoutCache = pages
            doc.LayoutVersion = doc.Version
            Return pages
        End Function

        ''' <summary>Draws one page: its lines, then the section's footer and footer pictures.</summary>
        Friend Sub Render(page As LaidPage, canvas As PageCanvas, iPage As Integer, iPages As Integer)
            ' Only the section's footer is drawn here; headers, which DevExpress draws at the top
            ' of each page, are not drawn by this stub.
            Dim sec As Section = page.Section
            Dim m As SectionMargins = sec.Margins
            For Each l As LaidLine In page.Lines
                DrawLine(l, canvas, m.Left_, l.Y, iPage, iPages)
            Next
            Dim footer As DocModel = sec.mFooter.mModel
            If footer.Length > 0 Then
                Dim sngWidth As Single = Math.Max(72, sec.Page.Size.Width - m.Left_ - m.Right_)
                Dim breaks As List(Of Integer) = Nothing
                Dim flines As List(Of LaidLine) = LayLines(footer, sngWidth, breaks)
                AlignLines(flines, sngWidth)
                Dim h As Single = flines.Sum(Function(fl) fl.Height)
                Dim y As Single = sec.Page.Size.Height - Math.Max(h, m.Bottom_ / 2 + h / 2)
                For Each l As LaidLine In flines
                    DrawLine(l, canvas, m.Left_, y, iPage, iPages)
                    y += l.Height
                Next
            End If
            For Each pic As FloatingPicture In footer.Pictures
                Dim psz As SizeF = PictureSize(pic.Picture, sec.Page.Size.Width)
                canvas.DrawPicture(pic.Picture, pic.Offset.X, pic.Offset.Y, psz.Width, psz.Height)
            Next
        End Sub

        Private Sub DrawLine(l As LaidLine, canvas As PageCanvas, x0 As Single, y0 As Single, iPage As Integer, iPages As Integer)
            For Each it As LaidItem In l.Items
                Dim y As Single = y0 + l.Height - it.Height
                If it.Run.Picture IsNot Nothing Then
                    canvas.DrawPicture(it.Run.Picture, x0 + it.X, y, it.Width, it.Height)
                Else
                    Dim s As String = it.Run.Text
                    If it.Run.FieldCode = "PAGE" Then s = CStr(iPage + 1)
                    If it.Run.FieldCode = "NUMPAGES" Then s = CStr(iPages)
                    canvas.DrawText(s, it.Run, x0 + it.X, y, it.Width)
                End If
            Next
        End Sub

        ''' <summary>Draws every page of a document on its own white bitmap at the given resolution.</summary>
        Friend Function RenderPages(doc As Document, iDpi As Integer) As List(Of Bitmap)
            Dim list As New List(Of Bitmap)
            Dim pages As List(Of LaidPage) = Build(doc)
            For i As Integer = 0 To pages.Count - 1
                Dim sz As SizeF = pages(i).Section.Page.Size
                Dim bmp As New Bitmap(CInt(sz.Width * iDpi / 72), CInt(sz.Height * iDpi / 72))
                bmp.SetResolution(iDpi, iDpi)
                Using g As Graphics = Graphics.FromImage(bmp)
                    g.Clear(Color.White)
                    g.PageUnit = GraphicsUnit.Pixel
                    g.ScaleTransform(iDpi / 72.0F, iDpi / 72.0F)
                    g.SmoothingMode = SmoothingMode.AntiAlias
                    g.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                    Render(pages(i), New GdiCanvas(g), i, pages.Count)
                End Using
                list.Add(bmp)
            Next
            Return list
        End Function

    End Module

End Namespace
