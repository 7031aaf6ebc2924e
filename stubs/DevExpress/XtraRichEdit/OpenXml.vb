' Stand-in for DevExpress: reading and writing rich-text documents as Word OpenXml (.docx),
' handed on to the DocumentFormat.OpenXml package.
Imports System.IO
Imports DevExpress.XtraRichEdit.API.Native
Imports Pkg = DocumentFormat.OpenXml.Packaging
Imports DocumentFormat.OpenXml.Packaging
Imports W = DocumentFormat.OpenXml.Wordprocessing
Imports OX = DocumentFormat.OpenXml
Imports A = DocumentFormat.OpenXml.Drawing
Imports DW = DocumentFormat.OpenXml.Drawing.Wordprocessing
Imports PIC = DocumentFormat.OpenXml.Drawing.Pictures

Namespace DevExpress.XtraRichEdit.Model

    Friend Module OpenXmlFormat

        ''' <summary>A picture as an inline drawing of the main part, at its size on the page.</summary>
        Private Function MakePicture(main As Pkg.MainDocumentPart, img As Image, iId As Integer) As W.Drawing
            Dim ip As Pkg.ImagePart = main.AddImagePart(Pkg.ImagePartType.Png)
            Using ms As New MemoryStream()
                img.Save(ms, Imaging.ImageFormat.Png)
                ms.Position = 0
                ip.FeedData(ms)
            End Using
            Dim sz As SizeF = PageBuilder.PictureSize(img, 468)
            Dim cx As Long = CLng(sz.Width * 12700), cy As Long = CLng(sz.Height * 12700)
            Dim pict As New PIC.Picture(
                New PIC.NonVisualPictureProperties(New PIC.NonVisualDrawingProperties() With {.Id = 0UI, .Name = "Picture" & iId & ".png"}, New PIC.NonVisualPictureDrawingProperties()),
                New PIC.BlipFill(New A.Blip() With {.Embed = main.GetIdOfPart(ip)}, New A.Stretch(New A.FillRectangle())),
                New PIC.ShapeProperties(New A.Transform2D(New A.Offset() With {.X = 0L, .Y = 0L}, New A.Extents() With {.Cx = cx, .Cy = cy}),
                                        New A.PresetGeometry(New A.AdjustValueList()) With {.Preset = A.ShapeTypeValues.Rectangle}))
            Return New W.Drawing(New DW.Inline(
                New DW.Extent() With {.Cx = cx, .Cy = cy},
                New DW.DocProperties() With {.Id = CUInt(iId), .Name = "Picture " & iId},
                New A.Graphic(New A.GraphicData(pict) With {.Uri = "http://schemas.openxmlformats.org/drawingml/2006/picture"})) With
                {.DistanceFromTop = 0UI, .DistanceFromBottom = 0UI, .DistanceFromLeft = 0UI, .DistanceFromRight = 0UI})
        End Function

        Private Function MakeParagraphs(model As DocModel, main As Pkg.MainDocumentPart) As List(Of W.Paragraph)
            Dim list As New List(Of W.Paragraph)
            For Each para As List(Of TextRun) In model.Paragraphs()
                Dim p As New W.Paragraph()
                Dim jc As W.JustificationValues = {W.JustificationValues.Left, W.JustificationValues.Right, W.JustificationValues.Center, W.JustificationValues.Both}(CInt(para(0).Align))
                p.Append(New W.ParagraphProperties(New W.Justification() With {.Val = jc}))
                For Each r As TextRun In para
                    If r.Picture IsNot Nothing AndAlso main IsNot Nothing Then
                        p.Append(New W.Run(MakePicture(main, r.Picture, list.Count * 100 + p.ChildElements.Count + 1)))
                        Continue For
                    End If
                    If r.Picture IsNot Nothing OrElse r.Text.Length = 0 Then Continue For
                    Dim rp As New W.RunProperties()
                    rp.Append(New W.RunFonts() With {.Ascii = r.FontName, .HighAnsi = r.FontName})
                    If r.Bold Then rp.Append(New W.Bold())
                    If r.Italic Then rp.Append(New W.Italic())
                    If r.Underline Then rp.Append(New W.Underline() With {.Val = W.UnderlineValues.Single})
                    rp.Append(New W.Color() With {.Val = r.ForeColor.R.ToString("X2") & r.ForeColor.G.ToString("X2") & r.ForeColor.B.ToString("X2")})
                    rp.Append(New W.FontSize() With {.Val = CInt(r.FontSize * 2).ToString()})
                    Dim run As New W.Run(rp)
                    Dim parts As String() = r.Text.Split(ChrW(9), ChrW(12))
                    Dim k As Integer = 0
                    For i As Integer = 0 To parts.Length - 1
                        If parts(i).Length > 0 Then run.Append(New W.Text(parts(i)) With {.Space = OX.SpaceProcessingModeValues.Preserve})
                        k += parts(i).Length
                        If k < r.Text.Length Then
                            If r.Text(k) = ChrW(9) Then run.Append(New W.TabChar()) Else run.Append(New W.Break() With {.Type = W.BreakValues.Page})
                            k += 1
                        End If
                    Next
                    If r.FieldCode IsNot Nothing Then
                        p.Append(New W.SimpleField(run) With {.Instruction = " " & r.FieldCode & " "})
                    Else
                        p.Append(run)
                    End If
                Next
                list.Add(p)
            Next
            If list.Count = 0 Then list.Add(New W.Paragraph())
            Return list
        End Function

        Friend Sub Write(doc As Document, stream As Stream)
            Dim ms As New MemoryStream()
            Using wd As Pkg.WordprocessingDocument = Pkg.WordprocessingDocument.Create(ms, OX.WordprocessingDocumentType.Document)
                Dim main As Pkg.MainDocumentPart = wd.AddMainDocumentPart()
                Dim body As New W.Body()
                For Each p As W.Paragraph In MakeParagraphs(doc.mModel, main) : body.Append(p) : Next
                ' Only the first section is written, so its page size, margins and footer stand
                ' for the whole document; DevExpress saves each section with its own properties.
                Dim sec As Section = doc.Sections(0)
                Dim sp As New W.SectionProperties()
                If sec.mFooter.mModel.Length > 0 Then
                    Dim fp As Pkg.FooterPart = main.AddNewPart(Of Pkg.FooterPart)()
                    ' The footer is built with no main part, so pictures in footer runs are left
                    ' out, and the footer's floating pictures are not written at all; DevExpress
                    ' saves both.
                    fp.Footer = New W.Footer(MakeParagraphs(sec.mFooter.mModel, Nothing))
                    fp.Footer.Save()
                    sp.Append(New W.FooterReference() With {.Type = W.HeaderFooterValues.Default, .Id = main.GetIdOfPart(fp)})
                End If
                Dim sz As SizeF = sec.Page.Size
                sp.Append(New W.PageSize() With {.Width = CUInt(sz.Width * 20), .Height = CUInt(sz.Height * 20),
                          .Orient = If(sec.Page.Landscape, W.PageOrientationValues.Landscape, W.PageOrientationValues.Portrait)})
                Dim m As SectionMargins = sec.Margins
                sp.Append(New W.PageMargin() With {.Left = CUInt(m.Left_ * 20), .Right = CUInt(m.Right_ * 20), .Top = CInt(m.Top_ * 20),
                          .Bottom = CInt(m.Bottom_ * 20), .Footer = CUInt(m.Bottom_ * 10), .Header = CUInt(m.Top_ * 10), .Gutter = 0UI})
                body.Append(sp)
                main.Document = New W.Document(body)
                main.Document.Save()
            End Using
            Dim ab As Byte() = ms.ToArray()
            stream.Write(ab, 0, ab.Length)
        End Sub

        Private Function ReadRun(r As W.Run, fmt As TextRun, sField As String) As TextRun
            Dim t As TextRun = fmt.Clone("")
            t.FieldCode = sField
            Dim rp As W.RunProperties = r.RunProperties
            If rp IsNot Nothing Then
                If rp.Bold IsNot Nothing Then t.Bold = rp.Bold.Val Is Nothing OrElse rp.Bold.Val.Value
                If rp.Italic IsNot Nothing Then t.Italic = rp.Italic.Val Is Nothing OrElse rp.Italic.Val.Value
                ' Any underline element turns underlining on, even one whose value is none, which
                ' DevExpress reads as no underline.
                If rp.Underline IsNot Nothing Then t.Underline = True
                If rp.FontSize IsNot Nothing AndAlso rp.FontSize.Val IsNot Nothing Then t.FontSize = CSng(Val(rp.FontSize.Val.Value)) / 2
                If rp.RunFonts IsNot Nothing AndAlso rp.RunFonts.Ascii IsNot Nothing Then t.FontName = rp.RunFonts.Ascii.Value
                If rp.Color IsNot Nothing AndAlso rp.Color.Val IsNot Nothing AndAlso rp.Color.Val.Value.Length = 6 Then
                    t.ForeColor = ColorTranslator.FromHtml("#" & rp.Color.Val.Value)
                End If
            End If
            ' Only text, tabs and breaks are read from a run, so drawings such as inline pictures
            ' are dropped, unlike DevExpress, which loads them.
            For Each el As OX.OpenXmlElement In r.ChildElements
                If TypeOf el Is W.Text Then
                    t.Text &= el.InnerText
                ElseIf TypeOf el Is W.TabChar Then
                    t.Text &= vbTab
                ElseIf TypeOf el Is W.Break Then
                    Dim br As W.Break = DirectCast(el, W.Break)
                    ' A break that is not a page break becomes a paragraph mark here, while
                    ' DevExpress keeps a text-wrapping break as a line break inside the paragraph.
                    t.Text &= If(br.Type IsNot Nothing AndAlso br.Type.Value = W.BreakValues.Page, ChrW(12), vbCr)
                End If
            Next
            Return t
        End Function

        Friend Function Read(stream As Stream) As DocModel
            Dim m As New DocModel()
            Dim ms As New MemoryStream()
            stream.CopyTo(ms)
            ms.Position = 0
            Using wd As Pkg.WordprocessingDocument = Pkg.WordprocessingDocument.Open(ms, False)
                Dim bFirst As Boolean = True
                ' Only body paragraphs are read; the file's footers, page size and margins are not
                ' loaded, whereas DevExpress loads them with the document.
                For Each p As W.Paragraph In wd.MainDocumentPart.Document.Body.Descendants(Of W.Paragraph)()
                    If Not bFirst Then m.Append(New TextRun() With {.Text = vbCr})
                    bFirst = False
                    ' Each paragraph starts from Calibri at 11 points rather than from the
                    ' document's styles and defaults, which DevExpress applies.
                    Dim fmt As New TextRun() With {.FontName = "Calibri", .FontSize = 11}
                    Dim jc As W.Justification = If(p.ParagraphProperties IsNot Nothing, p.ParagraphProperties.Justification, Nothing)
                    If jc IsNot Nothing AndAlso jc.Val IsNot Nothing Then
                        If jc.Val.Value = W.JustificationValues.Center Then fmt.Align = ParagraphAlignment.Center
                        If jc.Val.Value = W.JustificationValues.Right Then fmt.Align = ParagraphAlignment.Right
                        If jc.Val.Value = W.JustificationValues.Both Then fmt.Align = ParagraphAlignment.Justify
                    End If
                    For Each r As W.Run In p.Descendants(Of W.Run)()
                        Dim fld As W.SimpleField = TryCast(r.Parent, W.SimpleField)
                        Dim sField As String = If(fld IsNot Nothing AndAlso fld.Instruction IsNot Nothing, fld.Instruction.Value.Trim().Split(" "c)(0).ToUpperInvariant(), Nothing)
                        Dim t As TextRun = ReadRun(r, fmt, sField)
                        If t.Text.Length > 0 Then m.Append(t)
                    Next
                    If m.Runs.Count > 0 Then m.Runs(m.Runs.Count - 1).Align = fmt.Align
                    If m.Runs.Count = 0 OrElse m.Runs(m.Runs.Count - 1).Text = vbCr Then m.Append(fmt.Clone(""))
                Next
            End Using
            m.Runs.RemoveAll(Function(r) r.Text.Length = 0)
            Return m
        End Function

    End Module

End Namespace
