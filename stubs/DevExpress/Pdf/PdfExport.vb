' Stand-in for DevExpress: PDF export of the rich-text documents (DevExpress.Pdf.Native), handed on
' to the PDFsharp package. The pages are the ones laid out for print; the text is drawn with a
' TrueType font found on this machine at run time (DejaVu Sans as Debian ships it, else Arial).
Imports System.IO
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf

Namespace DevExpress.Pdf.Native

    Friend Class PdfFontResolver
        Implements IFontResolver

        ' Regular, bold, italic and bold italic faces of the sans, serif and mono families.
        Private Shared ReadOnly Faces As New Dictionary(Of String, String()) From {
            {"sans", {"DejaVuSans.ttf", "DejaVuSans-Bold.ttf", "DejaVuSans-Oblique.ttf", "DejaVuSans-BoldOblique.ttf", "arial.ttf", "arialbd.ttf", "ariali.ttf", "arialbi.ttf"}},
            {"serif", {"DejaVuSerif.ttf", "DejaVuSerif-Bold.ttf", "DejaVuSerif-Italic.ttf", "DejaVuSerif-BoldItalic.ttf", "times.ttf", "timesbd.ttf", "timesi.ttf", "timesbi.ttf"}},
            {"mono", {"DejaVuSansMono.ttf", "DejaVuSansMono-Bold.ttf", "DejaVuSansMono-Oblique.ttf", "DejaVuSansMono-BoldOblique.ttf", "cour.ttf", "courbd.ttf", "couri.ttf", "courbi.ttf"}}}

        Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
            Dim f As String = familyName.ToLowerInvariant()
            Dim sKind As String = If(f.Contains("times") OrElse f.Contains("georgia") OrElse f.Contains("serif") AndAlso Not f.Contains("sans"), "serif",
                                  If(f.Contains("courier") OrElse f.Contains("mono") OrElse f.Contains("consol"), "mono", "sans"))
            ' Each family name is narrowed to one of three kinds plus a face number from 0 to 3,
            ' whereas DevExpress embeds the font that the document names. For example, "Times New
            ' Roman" bold gives "serif1", and GetFont then looks for DejaVuSerif-Bold.ttf, then
            ' timesbd.ttf, then DejaVuSerif.ttf, then DejaVuSans.ttf, throwing if none of them is
            ' found.
            Return New FontResolverInfo(sKind & (If(bold, 1, 0) + If(italic, 2, 0)))
        End Function

        Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
            Dim sKind As String = faceName.TrimEnd("0"c, "1"c, "2"c, "3"c)
            Dim i As Integer = CInt(faceName.Substring(sKind.Length))
            Dim names As String() = {Faces(sKind)(i), Faces(sKind)(i + 4), Faces(sKind)(0), Faces("sans")(0)}
            Dim dirs As String() = {"/usr/share/fonts", "/usr/local/share/fonts", Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
            For Each sName As String In names
                For Each sDir As String In dirs.Where(Function(d) d <> "" AndAlso Directory.Exists(d))
                    Dim sFile As String = Directory.EnumerateFiles(sDir, sName, SearchOption.AllDirectories).FirstOrDefault()
                    If sFile IsNot Nothing Then Return File.ReadAllBytes(sFile)
                Next
            Next
            Throw New FileNotFoundException("No TrueType font found for PDF export.")
        End Function
    End Class

    Friend Class PdfCanvas
        Inherits PageCanvas
        Private ReadOnly g As XGraphics
        Friend Sub New(gr As XGraphics)
            g = gr
        End Sub
        Friend Overrides Sub DrawText(s As String, run As TextRun, x As Single, y As Single, w As Single)
            If s.Trim().Length = 0 Then Exit Sub
            Dim st As XFontStyleEx = XFontStyleEx.Regular
            If run.Bold Then st = st Or XFontStyleEx.Bold
            If run.Italic Then st = st Or XFontStyleEx.Italic
            If run.Underline Then st = st Or XFontStyleEx.Underline
            Dim f As New XFont(run.FontName, Math.Max(1, run.FontSize), st)
            ' Text wider here than where it was laid out is narrowed to its place, keeping a space
            ' before the next word.
            Dim sWord As String = s.TrimEnd()
            Dim sngWidth As Double = g.MeasureString(sWord, f).Width
            Dim sngPlace As Double = w - (s.Length - sWord.Length) * g.MeasureString("n", f).Width * 0.5
            Dim state As XGraphicsState = g.Save()
            g.TranslateTransform(x, y)
            If sngPlace > 0 AndAlso sngWidth > sngPlace Then g.ScaleTransform(sngPlace / sngWidth, 1)
            g.DrawString(sWord, f, New XSolidBrush(XColor.FromArgb(run.ForeColor.ToArgb())), 0, 0, XStringFormats.TopLeft)
            g.Restore(state)
        End Sub
        Friend Overrides Sub DrawPicture(img As Image, x As Single, y As Single, w As Single, h As Single)
            Try
                Dim ms As New MemoryStream()
                img.Save(ms, Imaging.ImageFormat.Png)
                ms.Position = 0
                g.DrawImage(XImage.FromStream(ms), x, y, w, h)
            Catch
                ' A picture that can't be embedded leaves its place empty; the text still goes.
            End Try
        End Sub
    End Class

    Friend Module modPdfExport
        Private mbResolver As Boolean

        Friend Sub ExportPdf(doc As Document, stream As Stream)
            If Not mbResolver Then
                If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New PdfFontResolver()
                mbResolver = True
            End If
            Dim pdf As New PdfDocument()
            Dim pages As List(Of LaidPage) = PageBuilder.Build(doc)
            For i As Integer = 0 To pages.Count - 1
                Dim pg As PdfPage = pdf.AddPage()
                Dim sz As SizeF = pages(i).Section.Page.Size
                pg.Width = XUnit.FromPoint(sz.Width)
                pg.Height = XUnit.FromPoint(sz.Height)
                Using g As XGraphics = XGraphics.FromPdfPage(pg)
                    PageBuilder.Render(pages(i), New PdfCanvas(g), i, pages.Count)
                End Using
            Next
            pdf.Save(stream, False)
        End Sub
    End Module

End Namespace
