' Loads, shapes and previews the rich-text document held in the shared rtfEdit editor.
' RTFLoadDocument reads a file through a separate document server, drops a blank trailing page,
' then hands the content to rtfEdit as RTF. SetRTFPageStyle sets paper and margins from the unit
' setting, and RTFAddPaginationFooter writes a centred, page-numbered footer. PrintRTFDocument
' builds the print document from ctrlPrintLink and opens its preview.
Imports System.IO
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.API.Layout

Module modPrintHTML
    ''' <summary>
    ''' Skin and window options are set on the preview form before the document is built. A True
    ''' bModal blocks in ShowPreviewDialog; otherwise the form becomes an MDI child of frmMain and
    ''' ShowPreview returns at once.
    ''' </summary>
    Friend Sub PrintRTFDocument(ByVal bModal As Boolean)
        Try
            ctrlPrintSys.PreviewFormEx.AllowFormSkin = True
            ctrlPrintSys.PreviewFormEx.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ctrlPrintSys.PreviewFormEx.MinimizeBox = False
            ctrlPrintSys.PreviewFormEx.MaximizeBox = False
            ctrlPrintSys.PreviewFormEx.ShowInTaskbar = False
            ctrlPrintSys.PreviewFormEx.HelpButton = True

            ctrlPrintLink.CreateDocument()
            ' Runs a printing-system command given by numeric value, after CreateDocument so it
            ' acts on the pages just built.
            ctrlPrintLink.PrintingSystem.ExecCommand(CType(52, PrintingSystemCommand))

            Select Case bModal
                Case True
                    ctrlPrintLink.ShowPreviewDialog()
                Case Else
                    ctrlPrintSys.PreviewFormEx.MdiParent = frmMain
                    ctrlPrintLink.ShowPreview()
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unit 0 gives Letter paper in inches with 0.5 margins and a 0.75 bottom; unit 1 gives A4 in
    ''' millimetres with 13 mm margins and a 19 mm bottom. Any other value leaves the page as it is,
    ''' and only section 0 is changed.
    ''' </summary>
    Friend Sub SetRTFPageStyle()
        Dim faLeft As Single = 0.5
        Dim faRight As Single = 0.5
        Dim faTop As Single = 0.5
        Dim faBottom As Single = 0.75

        Try
            Select Case udtGlobal.iUnits
                Case 0
                    rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Inch
                    rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Letter
                    rtfEdit.Document.Sections(0).Margins.Left = faLeft
                    rtfEdit.Document.Sections(0).Margins.Right = faRight
                    rtfEdit.Document.Sections(0).Margins.Top = faTop
                    rtfEdit.Document.Sections(0).Margins.Bottom = faBottom
                Case 1
                    faLeft = 13
                    faRight = 13
                    faTop = 13
                    faBottom = 19
                    rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Millimeter
                    rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4
                    rtfEdit.Document.Sections(0).Margins.Left = faLeft
                    rtfEdit.Document.Sections(0).Margins.Right = faRight
                    rtfEdit.Document.Sections(0).Margins.Top = faTop
                    rtfEdit.Document.Sections(0).Margins.Bottom = faBottom
            End Select

        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    Friend Sub RTFLoadDocument(ByVal filePath As String)
        Dim documentServer As RichEditDocumentServer
        Dim i As Integer

        Try
            documentServer = New RichEditDocumentServer()
            documentServer.LoadDocument(filePath)

            ' Get document page count.
            i = 0

            ' GetPage returns Nothing past the last page, so i ends as the page count: with 3
            ' pages, GetPage(3) stops the loop at i = 3.
            Dim page As LayoutPage = documentServer.DocumentLayout.GetPage(i)
            While page IsNot Nothing
                i += 1
                page = documentServer.DocumentLayout.GetPage(i)
            End While

            ' Check if last page is empty and delete it from document.
            If i > 1 Then
                ' Runs only with two or more pages, so a one-page document is never emptied. The
                ' range starts one character before the last page's first area, and the second
                ' CreateRange argument is a length: areas starting at 100 and 150, the last 20
                ' long, give start 99 and length 150 + 20 - 100 + 1 = 71.
                Dim pageAreas As LayoutPageAreaCollection = documentServer.DocumentLayout.GetPage(i - 1).PageAreas
                Dim pageStart As Integer = pageAreas(0).Range.Start - 1
                Dim pageEnd As Integer = pageAreas((pageAreas.Count - 1)).Range.Start + pageAreas(pageAreas.Count - 1).Range.Length - pageAreas(0).Range.Start + 1
                Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = documentServer.Document.CreateRange(pageStart, pageEnd)
                Dim pageText As String = documentServer.Document.GetText(range)

                ' Line breaks and spaces are ignored, so a page holding only paragraph marks
                ' counts as empty.
                If pageText.Replace(vbCr, "").Replace(vbLf, "").Trim() = "" Then
                    documentServer.Document.Delete(range)
                End If
            End If

            ' Load document content into RichEditControl.
            Using stream As MemoryStream = New MemoryStream()
                ' Saving to RTF in memory hands the trimmed content to rtfEdit; the seek rewinds
                ' the stream, which saving leaves at its end.
                documentServer.SaveDocument(stream, DocumentFormat.Rtf)
                stream.Seek(0, SeekOrigin.Begin)
                rtfEdit.LoadDocument(stream, DocumentFormat.Rtf)
            End Using
        Catch ex As Exception
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the section 0 footer from the given text, a space and a PAGE field, with an optional
    ''' logo, then styles all of it. This routine has no error handler, so exceptions reach the
    ''' caller.
    ''' </summary>
    Friend Sub RTFAddPaginationFooter(ByVal sFooter As String, ByVal bWatermark As Boolean)
        Dim PictureName As String = gsSystemPath & "\Contents\HTML\Images\wg-logo.png"

        rtfEdit.BeginUpdate()
        Dim docSection As Section = rtfEdit.Document.Sections(0)
        Dim sub_document As SubDocument = docSection.BeginUpdateFooter()
        Dim point_range As DocumentRange = sub_document.InsertText(sub_document.CreatePosition(sub_document.Range.End.ToInt()), sFooter & " ")
        Dim f As Field = sub_document.Fields.Create(sub_document.CreatePosition(sub_document.Range.End.ToInt()), "PAGE")
        Dim charPropertyOfFooter As CharacterProperties
        Dim pp As ParagraphProperties
        Dim picShape As Shape

        If bWatermark Then
            If File.Exists(PictureName) Then
                picShape = sub_document.Shapes.InsertPicture(sub_document.CreatePosition(sub_document.Range.End.ToInt()), Image.FromFile(IO.Path.GetFullPath(PictureName)))
                ' CLng rounds to whole units, placing the picture near the bottom-right of the
                ' page in the document's current unit.
                picShape.Offset = New PointF(CLng(docSection.Page.Width - 1.5), CLng(docSection.Page.Height - 0.5))
            End If
        End If

        ' Formatting comes after all inserts so the text and the page field both get the bold
        ' 8-point Verdana style.
        charPropertyOfFooter = sub_document.BeginUpdateCharacters(sub_document.Range)
        charPropertyOfFooter.Bold = True
        charPropertyOfFooter.FontSize = 8
        charPropertyOfFooter.FontName = "Verdana"
        charPropertyOfFooter.ForeColor = Color.DarkSlateGray

        sub_document.EndUpdateCharacters(charPropertyOfFooter)
        pp = sub_document.BeginUpdateParagraphs(sub_document.Range)
        pp.Alignment = ParagraphAlignment.Center
        sub_document.EndUpdateParagraphs(pp)
        'do not use a different header/footer for the first page
        docSection.DifferentFirstPage = False
        'update the fields
        sub_document.Fields.Update()
        docSection.EndUpdateFooter(sub_document)
        rtfEdit.EndUpdate()

        ' Later sections get a 0.25 top margin and reuse the section 0 footer through
        ' LinkFooterToPrevious; with a single section the loop does not run.
        For j As Integer = 1 To CType(rtfEdit.Document.Sections, ICollection).Count - 1
            With rtfEdit.Document.Sections(j)
                .Margins.Top = 0.25
                .LinkFooterToPrevious()
                .DifferentFirstPage = False
            End With
        Next

    End Sub

End Module
