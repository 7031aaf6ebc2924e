' Stand-in for DevExpress: reading and writing rich-text documents as RTF, HTML and plain text
' (DevExpress.XtraRichEdit.Import / .Export). OpenXml (.docx) is in OpenXml.vb, PDF in Pdf\.
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model

Namespace DevExpress.XtraRichEdit.Model

    Friend Module DocFormats
        Friend Const PictureChar As Char = ChrW(&HFFFC)

        ''' <summary>The format named by a file's extension, else by its first bytes.</summary>
        Friend Function DetectFormat(sPath As String, abHead As Byte()) As DocumentFormat
            Select Case Path.GetExtension(sPath).ToLowerInvariant()
                Case ".rtf" : Return DocumentFormat.Rtf
                Case ".docx" : Return DocumentFormat.OpenXml
                Case ".htm", ".html" : Return DocumentFormat.Html
                Case ".txt" : Return DocumentFormat.PlainText
            End Select
            Dim s As String = Encoding.ASCII.GetString(abHead).TrimStart()
            If s.StartsWith("{\rtf") Then Return DocumentFormat.Rtf
            If s.StartsWith("PK") Then Return DocumentFormat.OpenXml
            If s.StartsWith("<") Then Return DocumentFormat.Html
            Return DocumentFormat.PlainText
        End Function

        Friend Function Read(stream As Stream, fmt As DocumentFormat, sBaseFolder As String) As DocModel
            Select Case fmt
                Case DocumentFormat.OpenXml
                    Return OpenXmlFormat.Read(stream)
                Case Else
                    Dim ms As New MemoryStream()
                    stream.CopyTo(ms)
                    Dim ab As Byte() = ms.ToArray()
                    If fmt = DocumentFormat.Undefined Then fmt = DetectFormat("", ab.Take(16).ToArray())
                    Select Case fmt
                        Case DocumentFormat.Rtf : Return ReadRtf(Encoding.GetEncoding(1252).GetString(ab))
                        Case DocumentFormat.Html : Return ReadHtml(DecodeText(ab), sBaseFolder)
                        Case Else : Return ReadPlain(DecodeText(ab))
                    End Select
            End Select
        End Function

        Friend Sub Write(doc As Document, stream As Stream, fmt As DocumentFormat)
            Select Case fmt
                Case DocumentFormat.OpenXml
                    OpenXmlFormat.Write(doc, stream)
                Case Else
                    Dim s As String
                    Select Case fmt
                        Case DocumentFormat.Rtf : s = WriteRtf(doc)
                        Case DocumentFormat.Html : s = WriteHtml(doc.mModel)
                        Case Else : s = doc.mModel.GetText(0, doc.mModel.Length)
                    End Select
                    ' RTF is plain ASCII with its escapes; HTML and text are UTF-8 with a byte order mark.
                    Dim ab As Byte() = If(fmt = DocumentFormat.Rtf, Encoding.ASCII.GetBytes(s),
                                          New UTF8Encoding(True).GetPreamble().Concat(Encoding.UTF8.GetBytes(s)).ToArray())
                    stream.Write(ab, 0, ab.Length)
            End Select
        End Sub

        Private Function DecodeText(ab As Byte()) As String
            Using sr As New StreamReader(New MemoryStream(ab), Encoding.UTF8, True)
                Return sr.ReadToEnd()
            End Using
        End Function

        Friend Function ReadPlain(s As String) As DocModel
            Dim m As New DocModel()
            m.Append(New TextRun() With {.Text = s.Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)})
            Return m
        End Function

#Region "RTF"

        Private Function RtfColor(c As Color) As String
            Return "\red" & c.R & "\green" & c.G & "\blue" & c.B & ";"
        End Function

        Private Function RtfEscape(s As String) As String
            Dim sb As New StringBuilder()
            For Each ch As Char In s
                Select Case ch
                    Case "\"c, "{"c, "}"c : sb.Append("\"c).Append(ch)
                    Case ChrW(9) : sb.Append("\tab ")
                    Case ChrW(12) : sb.Append("\page ")
                    Case Else
                        If AscW(ch) > 126 Then
                            sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?")
                        Else
                            sb.Append(ch)
                        End If
                End Select
            Next
            Return sb.ToString()
        End Function

        Private Function RtfPicture(img As Image) As String
            Dim ms As New MemoryStream()
            img.Save(ms, Imaging.ImageFormat.Png)
            Dim sz As SizeF = PageBuilder.PictureSize(img, Single.MaxValue)
            Return "{\pict\pngblip\picw" & img.Width & "\pich" & img.Height & "\picwgoal" & CInt(sz.Width * 20) &
                "\pichgoal" & CInt(sz.Height * 20) & " " & BitConverter.ToString(ms.ToArray()).Replace("-", "") & "}"
        End Function

        Private Sub RtfBody(model As DocModel, sb As StringBuilder, fonts As List(Of String), colors As List(Of Color), bPictures As Boolean)
            Dim paras As List(Of List(Of TextRun)) = model.Paragraphs()
            Dim bEndsWithMark As Boolean = model.Text.EndsWith(vbCr)
            For i As Integer = 0 To paras.Count - 1
                Dim align As String = {"\ql", "\qr", "\qc", "\qj"}(CInt(paras(i)(0).Align))
                sb.Append("\pard" & align & " ")
                For Each r As TextRun In paras(i)
                    If fonts.IndexOf(r.FontName) < 0 Then fonts.Add(r.FontName)
                    If colors.IndexOf(r.ForeColor) < 0 Then colors.Add(r.ForeColor)
                    sb.Append("{\f" & fonts.IndexOf(r.FontName) & "\fs" & CInt(r.FontSize * 2) & "\cf" & (colors.IndexOf(r.ForeColor) + 1))
                    If r.Bold Then sb.Append("\b")
                    If r.Italic Then sb.Append("\i")
                    If r.Underline Then sb.Append("\ul")
                    sb.Append(" ")
                    If r.Picture IsNot Nothing AndAlso bPictures Then
                        sb.Append(RtfPicture(r.Picture))
                    ElseIf r.FieldCode IsNot Nothing Then
                        sb.Append("{\field{\*\fldinst " & r.FieldCode & "}{\fldrslt " & RtfEscape(r.Text) & "}}")
                    Else
                        sb.Append(RtfEscape(r.Text))
                    End If
                    sb.Append("}")
                Next
                If i < paras.Count - 1 OrElse bEndsWithMark Then sb.Append("\par")
                sb.Append(vbCrLf)
            Next
        End Sub

        ''' <summary>The document as RTF; without pictures, each stands as one character.</summary>
        Friend Function WriteRtf(doc As Document, Optional bPictures As Boolean = True) As String
            Dim fonts As New List(Of String) From {"Verdana"}
            Dim colors As New List(Of Color) From {Color.Black}
            ' Only the first section is written: its page size, margins, orientation and footer.
            ' Headers and any further sections are left out, and alignment is the only paragraph
            ' format written. DevExpress RTF export writes every section with its headers, footers
            ' and paragraph indents and spacing.
            Dim sec As Section = doc.Sections(0)
            Dim body As New StringBuilder()
            Dim m As SectionMargins = sec.Margins
            body.Append("\paperw" & CInt(sec.Page.Size.Width * 20) & "\paperh" & CInt(sec.Page.Size.Height * 20) &
                "\margl" & CInt(m.Left_ * 20) & "\margr" & CInt(m.Right_ * 20) & "\margt" & CInt(m.Top_ * 20) &
                "\margb" & CInt(m.Bottom_ * 20) & If(sec.Page.Landscape, "\landscape", "") & vbCrLf)
            If sec.mFooter.mModel.Length > 0 Then
                body.Append("{\footer ")
                RtfBody(sec.mFooter.mModel, body, fonts, colors, bPictures)
                body.Append("\par}" & vbCrLf)
            End If
            RtfBody(doc.mModel, body, fonts, colors, bPictures)
            Dim sb As New StringBuilder("{\rtf1\ansi\ansicpg1252\deff0\uc1" & vbCrLf & "{\fonttbl")
            For i As Integer = 0 To fonts.Count - 1
                sb.Append("{\f" & i & "\fnil " & fonts(i) & ";}")
            Next
            sb.Append("}" & vbCrLf & "{\colortbl;")
            For Each c As Color In colors : sb.Append(RtfColor(c)) : Next
            sb.Append("}" & vbCrLf).Append(body).Append("}")
            Return sb.ToString()
        End Function

        Private Class RtfState
            Friend Run As New TextRun()
            Friend Skip As Boolean
            Friend Dest As String = ""
            Friend Uc As Integer = 1
            Friend Function Clone() As RtfState
                Dim s As RtfState = DirectCast(MemberwiseClone(), RtfState)
                s.Run = Run.Clone()
                Return s
            End Function
        End Class

        ''' <summary>Reads the text and the character and paragraph formats of an RTF document.</summary>
        Friend Function ReadRtf(s As String) As DocModel
            Dim m As New DocModel()
            Dim fonts As New Dictionary(Of Integer, String)
            Dim colors As New List(Of Color)
            Dim stack As New Stack(Of RtfState)
            Dim st As New RtfState()
            Dim sbDest As New StringBuilder()
            Dim sFieldInst As String = Nothing
            Dim iFont As Integer = -1
            Dim clr As Color = Color.Black
            Dim iSkipChars As Integer = 0
            Dim enc As Encoding = Encoding.GetEncoding(1252)
            Dim rxWord As New Regex("\G\\([a-zA-Z]+)(-?\d+)? ?")
            Dim i As Integer = 0

            Dim Emit = Sub(t As String)
                           If iSkipChars > 0 Then
                               Dim k As Integer = Math.Min(iSkipChars, t.Length)
                               iSkipChars -= k : t = t.Substring(k)
                           End If
                           If t.Length = 0 Then Exit Sub
                           If st.Skip Then
                               If st.Dest = "fonttbl" OrElse st.Dest = "fldinst" OrElse st.Dest = "pict" Then sbDest.Append(t)
                               Exit Sub
                           End If
                           Dim r As TextRun = st.Run.Clone(t)
                           If st.Dest = "fldrslt" AndAlso sFieldInst IsNot Nothing Then
                               Dim code As String = sFieldInst.Trim().Split(" "c)(0).ToUpperInvariant()
                               ' Only PAGE and NUMPAGES survive as fields here. Any other field
                               ' becomes plain text of its shown result, while DevExpress keeps
                               ' other fields as fields with their codes.
                               If code = "PAGE" OrElse code = "NUMPAGES" Then r.FieldCode = code
                           End If
                           Dim last As TextRun = If(m.Runs.Count > 0, m.Runs(m.Runs.Count - 1), Nothing)
                           If last IsNot Nothing AndAlso last.Picture Is Nothing AndAlso last.FieldCode Is Nothing AndAlso r.FieldCode Is Nothing AndAlso
                              last.Bold = r.Bold AndAlso last.Italic = r.Italic AndAlso last.Underline = r.Underline AndAlso last.FontName = r.FontName AndAlso
                              last.FontSize = r.FontSize AndAlso last.ForeColor = r.ForeColor AndAlso last.Align = r.Align Then
                               last.Text &= t
                           Else
                               m.Append(r)
                           End If
                       End Sub

            Do While i < s.Length
                Select Case s(i)
                    Case "{"c
                        stack.Push(st.Clone()) : i += 1
                        If s.Substring(i).StartsWith("\*") Then st.Skip = True : st.Dest = "*" : i += 2
                    Case "}"c
                        ' A group that ends a destination hands its text on.
                        Select Case st.Dest
                            Case "fonttbl"
                                If iFont >= 0 Then fonts(iFont) = sbDest.ToString().Trim().TrimEnd(";"c).Trim()
                            Case "fldinst"
                                sFieldInst = sbDest.ToString()
                            Case "pict"
                                If stack.Count > 0 AndAlso stack.Peek().Dest <> "pict" Then
                                    Try
                                        Dim hex As String = Regex.Replace(sbDest.ToString(), "[^0-9a-fA-F]", "")
                                        Dim ab(hex.Length \ 2 - 1) As Byte
                                        For k As Integer = 0 To ab.Length - 1 : ab(k) = Convert.ToByte(hex.Substring(k * 2, 2), 16) : Next
                                        Dim img As Image = New Bitmap(New MemoryStream(ab))
                                        m.Append(st.Run.Clone(PictureChar.ToString()))
                                        m.Runs(m.Runs.Count - 1).Picture = img
                                    Catch
                                    End Try
                                    sbDest.Clear()
                                End If
                        End Select
                        If st.Dest = "field" Then sFieldInst = Nothing
                        If stack.Count > 0 Then
                            Dim align As ParagraphAlignment = st.Run.Align
                            st = stack.Pop()
                            st.Run.Align = align   ' paragraph formats outlast groups
                        End If
                        i += 1
                    Case "\"c
                        Dim mt As Match = rxWord.Match(s, i)
                        If mt.Success Then
                            i += mt.Length
                            Dim w As String = mt.Groups(1).Value
                            Dim n As Integer = If(mt.Groups(2).Success, CInt(mt.Groups(2).Value), 1)
                            Select Case w
                                Case "fonttbl", "fldinst", "pict"
                                    st.Skip = True : st.Dest = w : sbDest.Clear()
                                ' Headers and footers are skipped when reading, so their text is
                                ' lost. DevExpress imports them into the section's headers and
                                ' footers.
                                Case "colortbl", "stylesheet", "info", "header", "headerl", "headerr", "headerf", "footer", "footerl",
                                     "footerr", "footerf", "object", "listtable", "listoverridetable", "rsidtbl", "themedata",
                                     "colorschememapping", "latentstyles", "datastore", "xmlnstbl", "generator", "pgdsctbl", "revtbl"
                                    If w <> "colortbl" Then st.Skip = True
                                    st.Dest = w
                                Case "field" : st.Dest = "field"
                                Case "fldrslt" : st.Dest = "fldrslt"
                                Case "red" : clr = Color.FromArgb(n, clr.G, clr.B)
                                Case "green" : clr = Color.FromArgb(clr.R, n, clr.B)
                                Case "blue" : clr = Color.FromArgb(clr.R, clr.G, n)
                                Case "f"
                                    If st.Dest = "fonttbl" Then
                                        If iFont >= 0 AndAlso Not fonts.ContainsKey(iFont) Then fonts(iFont) = sbDest.ToString().Trim().TrimEnd(";"c)
                                        iFont = n : sbDest.Clear()
                                    ElseIf fonts.ContainsKey(n) Then
                                        st.Run.FontName = fonts(n)
                                    End If
                                Case "fs" : st.Run.FontSize = n / 2.0F
                                Case "cf" : st.Run.ForeColor = If(n >= 0 AndAlso n < colors.Count, colors(n), Color.Black)
                                Case "b" : st.Run.Bold = (n <> 0)
                                Case "i" : st.Run.Italic = (n <> 0)
                                Case "ul" : st.Run.Underline = (n <> 0)
                                Case "ulnone" : st.Run.Underline = False
                                Case "plain"
                                    Dim align As ParagraphAlignment = st.Run.Align
                                    st.Run = New TextRun() With {.Align = align}
                                    If fonts.ContainsKey(0) Then st.Run.FontName = fonts(0)
                                ' Alignment is the only paragraph format read, and any other
                                ' paragraph control word falls through unrecognised. DevExpress
                                ' also reads indents, spacing and other paragraph properties.
                                Case "pard" : st.Run.Align = ParagraphAlignment.Left
                                Case "ql" : st.Run.Align = ParagraphAlignment.Left
                                Case "qr" : st.Run.Align = ParagraphAlignment.Right
                                Case "qc" : st.Run.Align = ParagraphAlignment.Center
                                Case "qj" : st.Run.Align = ParagraphAlignment.Justify
                                Case "par", "line", "sect" : Emit(vbCr)
                                ' Tables are flattened here: each cell end becomes a tab and each
                                ' row end a paragraph mark. DevExpress builds a real table from
                                ' these control words.
                                Case "tab", "cell" : Emit(vbTab)
                                Case "row" : Emit(vbCr)
                                Case "page" : Emit(ChrW(12))
                                Case "uc" : st.Uc = n
                                Case "u"
                                    Emit(ChrW(If(n < 0, n + 65536, n)).ToString())
                                    iSkipChars = st.Uc
                                Case "emdash" : Emit(ChrW(&H2014))
                                Case "endash" : Emit(ChrW(&H2013))
                                Case "bullet" : Emit(ChrW(&H2022))
                                Case "lquote" : Emit(ChrW(&H2018))
                                Case "rquote" : Emit(ChrW(&H2019))
                                Case "ldblquote" : Emit(ChrW(&H201C))
                                Case "rdblquote" : Emit(ChrW(&H201D))
                            End Select
                        ElseIf i + 1 < s.Length Then
                            Dim c2 As Char = s(i + 1)
                            Select Case c2
                                Case "'"c
                                    If i + 3 < s.Length Then Emit(enc.GetString(New Byte() {Convert.ToByte(s.Substring(i + 2, 2), 16)}))
                                    i += 4
                                Case "~"c : Emit(" ") : i += 2
                                Case "-"c, "_"c : i += 2
                                Case ChrW(13), ChrW(10) : Emit(vbCr) : i += 2
                                Case Else : Emit(c2.ToString()) : i += 2
                            End Select
                        Else
                            i += 1
                        End If
                    Case ";"c
                        If st.Dest = "colortbl" Then
                            colors.Add(clr) : clr = Color.Black
                        Else
                            Emit(";")
                        End If
                        i += 1
                    Case ChrW(13), ChrW(10)
                        i += 1
                    Case Else
                        Dim e As Integer = i
                        Do While e < s.Length AndAlso "{}\;".IndexOf(s(e)) < 0 AndAlso s(e) <> ChrW(13) AndAlso s(e) <> ChrW(10) : e += 1 : Loop
                        If st.Dest <> "colortbl" Then Emit(s.Substring(i, e - i))
                        i = e
                End Select
            Loop
            Return m
        End Function

#End Region

#Region "HTML"

        Private Class CssRules
            Friend Rules As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Friend Sub Add(sCss As String)
                sCss = Regex.Replace(sCss, "/\*.*?\*/", "", RegexOptions.Singleline)
                For Each mt As Match In Regex.Matches(sCss, "([^{}]+)\{([^}]*)\}")
                    For Each sel As String In mt.Groups(1).Value.Split(","c)
                        Dim key As String = sel.Trim()
                        Rules(key) = If(Rules.ContainsKey(key), Rules(key) & ";", "") & mt.Groups(2).Value
                    Next
                Next
            End Sub
        End Class

        Private Function Attr(sAttrs As String, sName As String) As String
            Dim mt As Match = Regex.Match(sAttrs, "\b" & sName & "\s*=\s*(""([^""]*)""|'([^']*)'|([^\s>]+))", RegexOptions.IgnoreCase)
            If Not mt.Success Then Return Nothing
            Return If(mt.Groups(2).Success, mt.Groups(2).Value, If(mt.Groups(3).Success, mt.Groups(3).Value, mt.Groups(4).Value))
        End Function

        Private Function ParseColor(s As String, def As Color) As Color
            Try
                s = s.Trim()
                If s.StartsWith("#") AndAlso s.Length = 4 Then s = "#" & s(1) & s(1) & s(2) & s(2) & s(3) & s(3)
                Dim mt As Match = Regex.Match(s, "rgb\(\s*(\d+)\s*,\s*(\d+)\s*,\s*(\d+)")
                If mt.Success Then Return Color.FromArgb(CInt(mt.Groups(1).Value), CInt(mt.Groups(2).Value), CInt(mt.Groups(3).Value))
                Dim c As Color = ColorTranslator.FromHtml(s)
                Return If(c.IsEmpty, def, c)
            Catch
                Return def
            End Try
        End Function

        ''' <summary>Applies CSS declarations to a run; returns a page break wish ("before"/"after").</summary>
        Private Function ApplyStyle(r As TextRun, sDecls As String) As String
            Dim sBreak As String = ""
            For Each d As String In sDecls.Split(";"c)
                Dim k As Integer = d.IndexOf(":"c)
                If k < 0 Then Continue For
                Dim p As String = d.Substring(0, k).Trim().ToLowerInvariant()
                Dim v As String = d.Substring(k + 1).Trim().ToLowerInvariant()
                Select Case p
                    Case "font-weight" : r.Bold = (v = "bold" OrElse v = "bolder" OrElse Val(v) >= 600)
                    Case "font-style" : r.Italic = (v = "italic" OrElse v = "oblique")
                    Case "text-decoration", "text-decoration-line" : r.Underline = v.Contains("underline")
                    Case "color" : r.ForeColor = ParseColor(v, r.ForeColor)
                    Case "font-family"
                        Dim f As String = d.Substring(k + 1).Split(","c)(0).Trim().Trim(""""c, "'"c)
                        If f.Length > 0 Then r.FontName = f
                    Case "font-size"
                        Dim n As Single = CSng(Val(v))
                        If v.EndsWith("px") Then n *= 0.75F
                        If v.EndsWith("em") OrElse v.EndsWith("rem") Then n *= r.FontSize
                        If v.EndsWith("%") Then n = r.FontSize * n / 100
                        Select Case v
                            Case "xx-small" : n = 7
                            Case "x-small" : n = 7.5F
                            Case "small" : n = 10
                            Case "medium" : n = 12
                            Case "large" : n = 13.5F
                            Case "x-large" : n = 18
                            Case "xx-large" : n = 24
                        End Select
                        If n > 0 Then r.FontSize = n
                    Case "text-align"
                        Select Case v
                            Case "center" : r.Align = ParagraphAlignment.Center
                            Case "right" : r.Align = ParagraphAlignment.Right
                            Case "justify" : r.Align = ParagraphAlignment.Justify
                            Case Else : r.Align = ParagraphAlignment.Left
                        End Select
                    Case "page-break-before", "break-before" : If v = "always" OrElse v = "page" Then sBreak = "before"
                    Case "page-break-after", "break-after" : If v = "always" OrElse v = "page" Then sBreak = "after"
                End Select
            Next
            Return sBreak
        End Function

        Private Function LoadPicture(sSrc As String, sBaseFolder As String, sAttrs As String) As Image
            Try
                If sSrc Is Nothing Then Return Nothing
                Dim img As Image
                If sSrc.StartsWith("data:", StringComparison.OrdinalIgnoreCase) Then
                    img = New Bitmap(New MemoryStream(Convert.FromBase64String(sSrc.Substring(sSrc.IndexOf(","c) + 1))))
                Else
                    Dim sFile As String = WebUtility.UrlDecode(Regex.Replace(sSrc, "^file:/*", "", RegexOptions.IgnoreCase))
                    If Not Path.IsPathRooted(sFile) AndAlso Not File.Exists(sFile) Then sFile = Path.Combine(sBaseFolder, sFile)
                    sFile = sFile.Replace("\"c, Path.DirectorySeparatorChar)
                    If Not File.Exists(sFile) Then Return Nothing
                    img = New Bitmap(New MemoryStream(File.ReadAllBytes(sFile)))
                End If
                Dim w As Integer = CInt(Val(If(Attr(sAttrs, "width"), "0"))), h As Integer = CInt(Val(If(Attr(sAttrs, "height"), "0")))
                If w > 0 OrElse h > 0 Then
                    If w = 0 Then w = CInt(img.Width * h / img.Height)
                    If h = 0 Then h = CInt(img.Height * w / img.Width)
                    img = New Bitmap(img, w, h)
                End If
                Return img
            Catch
                Return Nothing
            End Try
        End Function

        ''' <summary>Reads the text of an HTML page with its block breaks, table cells, pictures and
        ''' the character formats of its tags, style attributes and style sheets.</summary>
        Friend Function ReadHtml(sHtml As String, sBaseFolder As String) As DocModel
            Dim m As New DocModel()
            Dim css As New CssRules()
            For Each mt As Match In Regex.Matches(sHtml, "<style[^>]*>(.*?)</style>", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
                css.Add(mt.Groups(1).Value)
            Next
            For Each mt As Match In Regex.Matches(sHtml, "<link\b[^>]*>", RegexOptions.IgnoreCase)
                Dim sHref As String = Attr(mt.Value, "href")
                If sHref Is Nothing OrElse Not sHref.ToLowerInvariant().EndsWith(".css") Then Continue For
                Dim sFile As String = Path.Combine(sBaseFolder, sHref.Replace("\"c, Path.DirectorySeparatorChar))
                If File.Exists(sFile) Then css.Add(File.ReadAllText(sFile))
            Next

            Dim blocks As New HashSet(Of String) From {"p", "div", "h1", "h2", "h3", "h4", "h5", "h6", "li", "tr", "table", "ul", "ol",
                "center", "blockquote", "pre", "hr", "dl", "dt", "dd", "caption", "section", "article", "header", "footer"}
            Dim voids As New HashSet(Of String) From {"br", "img", "meta", "link", "hr", "input", "col", "base", "area", "param", "wbr"}
            Dim skips As New HashSet(Of String) From {"head", "script", "style", "title", "noscript"}
            Dim stack As New List(Of Tuple(Of String, TextRun, Boolean))   ' open tag, format before it, page break after it
            Dim cur As New TextRun() With {.FontName = "Times New Roman", .FontSize = 12}
            If css.Rules.ContainsKey("body") Then ApplyStyle(cur, css.Rules("body"))
            Dim iSkip As Integer = 0
            Dim bCellInRow As Boolean = False
            Dim lists As New List(Of Integer)   ' per open list: the last number, or -1 for bullets

            Dim AtParaStart = Function() m.Runs.Count = 0 OrElse m.Runs(m.Runs.Count - 1).Text.EndsWith(vbCr) OrElse m.Runs(m.Runs.Count - 1).Text.EndsWith(ChrW(12))
            Dim Add = Sub(t As String)
                          Dim last As TextRun = If(m.Runs.Count > 0, m.Runs(m.Runs.Count - 1), Nothing)
                          If last IsNot Nothing AndAlso last.Picture Is Nothing AndAlso last.Bold = cur.Bold AndAlso last.Italic = cur.Italic AndAlso
                             last.Underline = cur.Underline AndAlso last.FontName = cur.FontName AndAlso last.FontSize = cur.FontSize AndAlso
                             last.ForeColor = cur.ForeColor AndAlso last.Align = cur.Align Then
                              last.Text &= t
                          Else
                              m.Append(cur.Clone(t))
                          End If
                      End Sub
            Dim Break = Sub()
                            If Not AtParaStart() Then Add(vbCr)
                        End Sub

            For Each mt As Match In Regex.Matches(sHtml, "<!--.*?-->|<!\[CDATA\[.*?\]\]>|<(/?)([a-zA-Z][a-zA-Z0-9]*)([^>]*)>|<![^>]*>|[^<]+|<", RegexOptions.Singleline)
                Dim sTag As String = mt.Groups(2).Value.ToLowerInvariant()
                If mt.Value.StartsWith("<!") Then Continue For
                If sTag.Length = 0 Then
                    If iSkip > 0 Then Continue For
                    ' Text: white space folds to one space, none at a paragraph's start.
                    Dim t As String = WebUtility.HtmlDecode(Regex.Replace(mt.Value, "\s+", " "))
                    If t.StartsWith(" ") AndAlso (AtParaStart() OrElse m.Runs(m.Runs.Count - 1).Text.EndsWith(" ") OrElse m.Runs(m.Runs.Count - 1).Text.EndsWith(vbTab)) Then t = t.TrimStart()
                    t = t.Replace(ChrW(160), " "c)
                    If t.Length > 0 Then Add(t)
                    Continue For
                End If
                Dim bClose As Boolean = mt.Groups(1).Value = "/"
                Dim sAttrs As String = mt.Groups(3).Value
                If skips.Contains(sTag) Then
                    iSkip = Math.Max(0, iSkip + If(bClose, -1, 1))
                    Continue For
                End If
                If iSkip > 0 Then Continue For

                If bClose Then
                    Dim k As Integer = stack.FindLastIndex(Function(p) p.Item1 = sTag)
                    If k < 0 Then Continue For
                    If blocks.Contains(sTag) Then Break()
                    If sTag = "tr" Then bCellInRow = False
                    If (sTag = "ol" OrElse sTag = "ul") AndAlso lists.Count > 0 Then lists.RemoveAt(lists.Count - 1)
                    Dim bBreakAfter As Boolean = stack(k).Item3
                    cur = stack(k).Item2
                    stack.RemoveRange(k, stack.Count - k)
                    If bBreakAfter Then Add(ChrW(12))
                    Continue For
                End If

                Select Case sTag
                    Case "br" : Add(vbCr) : Continue For
                    Case "img"
                        Dim img As Image = LoadPicture(Attr(sAttrs, "src"), sBaseFolder, sAttrs)
                        If img IsNot Nothing Then
                            Dim pr As TextRun = cur.Clone(PictureChar)
                            pr.Picture = img
                            m.Append(pr)
                        End If
                        Continue For
                    ' HTML table cells become tab-separated text on one line per row. DevExpress
                    ' HTML import builds a table instead.
                    Case "td", "th"
                        If bCellInRow Then Add(vbTab)
                        bCellInRow = True
                End Select
                If blocks.Contains(sTag) Then Break()
                If sTag = "ol" Then lists.Add(0)
                If sTag = "ul" Then lists.Add(-1)
                If sTag = "li" AndAlso lists.Count > 0 Then
                    If lists(lists.Count - 1) >= 0 Then
                        lists(lists.Count - 1) += 1
                        Add(lists(lists.Count - 1) & "." & vbTab)
                    Else
                        Add(ChrW(&H2022) & vbTab)
                    End If
                End If
                If voids.Contains(sTag) OrElse sAttrs.TrimEnd().EndsWith("/") Then Continue For

                ' Open a format: the tag's own, then its style sheet rules, then its style attribute.
                Dim r As TextRun = cur.Clone()
                Select Case sTag
                    Case "b", "strong", "th" : r.Bold = True
                    Case "i", "em", "cite" : r.Italic = True
                    Case "u", "ins" : r.Underline = True
                    Case "center" : r.Align = ParagraphAlignment.Center
                    Case "h1", "h2", "h3", "h4", "h5", "h6"
                        r.Bold = True
                        r.FontSize = {24, 18, 14, 12, 10, 8}(CInt(sTag.Substring(1)) - 1)
                    Case "font"
                        Dim sSize As String = Attr(sAttrs, "size")
                        If sSize IsNot Nothing AndAlso Val(sSize) >= 1 Then r.FontSize = {8, 10, 12, 13.5F, 18, 24, 36}(Math.Min(7, CInt(Val(sSize))) - 1)
                        If Attr(sAttrs, "face") IsNot Nothing Then r.FontName = Attr(sAttrs, "face").Split(","c)(0).Trim()
                        If Attr(sAttrs, "color") IsNot Nothing Then r.ForeColor = ParseColor(Attr(sAttrs, "color"), r.ForeColor)
                End Select
                Dim sAlign As String = Attr(sAttrs, "align")
                If sAlign IsNot Nothing Then ApplyStyle(r, "text-align:" & sAlign)
                Dim sBreak As String = ""
                If css.Rules.ContainsKey(sTag) Then sBreak &= ApplyStyle(r, css.Rules(sTag))
                For Each sClass As String In If(Attr(sAttrs, "class"), "").Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                    If css.Rules.ContainsKey("." & sClass) Then sBreak &= ApplyStyle(r, css.Rules("." & sClass))
                    If css.Rules.ContainsKey(sTag & "." & sClass) Then sBreak &= ApplyStyle(r, css.Rules(sTag & "." & sClass))
                Next
                If Attr(sAttrs, "style") IsNot Nothing Then sBreak &= ApplyStyle(r, Attr(sAttrs, "style"))
                If sBreak.Contains("before") AndAlso m.Length > 0 Then Break() : Add(ChrW(12))
                stack.Add(Tuple.Create(sTag, cur, sBreak.Contains("after")))
                cur = r
            Next
            ' A page ends with no empty paragraph.
            Do While m.Runs.Count > 0 AndAlso m.Runs(m.Runs.Count - 1).Text.EndsWith(vbCr)
                Dim last As TextRun = m.Runs(m.Runs.Count - 1)
                last.Text = last.Text.Substring(0, last.Text.Length - 1)
                If last.Text.Length = 0 Then m.Runs.RemoveAt(m.Runs.Count - 1)
            Loop
            Return m
        End Function

        Private Function HtmlColor(c As Color) As String
            Return "#" & c.R.ToString("x2") & c.G.ToString("x2") & c.B.ToString("x2")
        End Function

        Friend Function WriteHtml(model As DocModel) As String
            Dim sb As New StringBuilder("<!DOCTYPE html>" & vbCrLf & "<html>" & vbCrLf & "<head><meta charset=""utf-8""></head>" & vbCrLf & "<body>" & vbCrLf)
            For Each para As List(Of TextRun) In model.Paragraphs()
                Dim sAlign As String = {"left", "right", "center", "justify"}(CInt(para(0).Align))
                sb.Append("<p style=""margin:0;text-align:" & sAlign & """>")
                For Each r As TextRun In para
                    If r.Picture IsNot Nothing Then
                        Dim ms As New MemoryStream()
                        r.Picture.Save(ms, Imaging.ImageFormat.Png)
                        sb.Append("<img src=""data:image/png;base64," & Convert.ToBase64String(ms.ToArray()) & """>")
                        Continue For
                    End If
                    Dim t As String = WebUtility.HtmlEncode(r.Text).Replace(vbTab, "&emsp;").Replace(ChrW(12), "<br style=""page-break-before:always"">")
                    If t.Length = 0 Then Continue For
                    sb.Append("<span style=""font-family:'" & r.FontName & "';font-size:" & r.FontSize.ToString(Globalization.CultureInfo.InvariantCulture) &
                              "pt;color:" & HtmlColor(r.ForeColor) & If(r.Bold, ";font-weight:bold", "") & If(r.Italic, ";font-style:italic", "") &
                              If(r.Underline, ";text-decoration:underline", "") & """>" & t & "</span>")
                Next
                sb.Append(If(para.All(Function(r) r.Text.Length = 0), "&nbsp;", "") & "</p>" & vbCrLf)
            Next
            sb.Append("</body>" & vbCrLf & "</html>" & vbCrLf)
            Return sb.ToString()
        End Function

#End Region

    End Module

End Namespace
