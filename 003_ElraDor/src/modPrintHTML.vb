' Prepares a rich-text document in rtfEdit and previews it with DevExpress printing.
' RTFLoadDocument loads a file into an off-screen RichEditDocumentServer and deletes a trailing
' page that holds only whitespace. It then passes the result to rtfEdit through an in-memory RTF
' stream. SetRTFPageStyle sets paper and margins of the first section from udtGlobal.iUnits.
' RTFAddPaginationFooter adds footer text, a page number and an optional logo. PrintRTFDocument
' skins the preview form and builds the print document, shown modally or inside frmMain. Only
' RTFLoadDocument reports errors with GeneralError; the rest use GeneralErrorNoDialog.
Imports System.IO
Imports System.Reflection
Imports DevExpress.XtraEditors
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native

Module modPrintHTML

   ' Print the rich text document
   '-----------------------------------------------------------------------------------------------------

   Friend Sub PrintRTFDocument(ByVal bModal As Boolean)

      ' bModal is matched against this constant, so True shows a modal dialog and False shows the
      ' preview as a child of frmMain.
      Const bUseModal As Boolean = True

      Try

         ' DirectCast throws if PreviewFormEx is not an XtraForm; the Catch then logs without a
         ' dialog and no preview appears.
         DirectCast(ctrlPrintSys.PreviewFormEx, XtraForm).AllowFormSkin = True
         DirectCast(ctrlPrintSys.PreviewFormEx, XtraForm).LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

         ctrlPrintSys.PreviewFormEx.MinimizeBox = False
         ctrlPrintSys.PreviewFormEx.MaximizeBox = False
         ctrlPrintSys.PreviewFormEx.ShowInTaskbar = False
         ctrlPrintSys.PreviewFormEx.HelpButton = True

         ' Pages are built before the preview opens, so the preview shows the document as it
         ' stands at this call.
         ctrlPrintLink.CreateDocument()

         ctrlPrintLink.PrintingSystem.ExecCommand(PrintingSystemCommand.FileWordPreview)

         Select Case bModal
            Case bUseModal
               ctrlPrintLink.ShowPreviewDialog()
            Case Else
               ' As an MDI child the preview lives inside frmMain, and ShowPreview returns without
               ' waiting for it to close.
               ctrlPrintSys.PreviewFormEx.MdiParent = frmMain
               ctrlPrintLink.ShowPreview()
         End Select

      Catch ex As Exception
         GeneralErrorNoDialog(MethodBase.GetCurrentMethod().Name, ex)
      End Try

   End Sub

   ' Set page margins and orientaion of the document
   '-----------------------------------------------------------------------------------------------------

   Friend Sub SetRTFPageStyle()

      ' These defaults are the inch values for Letter paper: 0.5 on the sides and top, 0.75 at the
      ' bottom.
      Dim sngLeft As Single = 0.5
      Dim sngRight As Single = 0.5
      Dim sngTop As Single = 0.5
      Dim sngBottom As Single = 0.75

      Try

         ' iUnits 0 gives inches on Letter paper, and 1 gives millimetres on A4 with 13 mm sides
         ' and top and a 19 mm bottom. Any other value leaves the document unchanged. Unit is set
         ' before the margins because the API reads margin values in the document's current unit.
         Select Case udtGlobal.iUnits
            Case 0

               rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Inch

               ' Only the first section is changed; later sections keep their own paper and
               ' margins.
               rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Letter

               rtfEdit.Document.Sections(0).Margins.Left = sngLeft
               rtfEdit.Document.Sections(0).Margins.Right = sngRight
               rtfEdit.Document.Sections(0).Margins.Top = sngTop
               rtfEdit.Document.Sections(0).Margins.Bottom = sngBottom

            Case 1

               sngLeft = 13
               sngRight = 13
               sngTop = 13
               sngBottom = 19

               rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Millimeter

               rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4

               rtfEdit.Document.Sections(0).Margins.Left = sngLeft
               rtfEdit.Document.Sections(0).Margins.Right = sngRight
               rtfEdit.Document.Sections(0).Margins.Top = sngTop
               rtfEdit.Document.Sections(0).Margins.Bottom = sngBottom

         End Select

      Catch ex As Exception
         GeneralErrorNoDialog(MethodBase.GetCurrentMethod().Name, ex)
      End Try

   End Sub

   Friend Sub RTFLoadDocument(ByVal filePath As String)

      Try

         Using doc = New RichEditDocumentServer()
         doc.LoadDocument(filePath)

         ' Get page count
         Dim pageIndex = 0
         ' The loop stops when GetPage returns Nothing, leaving pageIndex equal to the page count.
         ' For a 3-page document, GetPage(3) is Nothing and pageIndex ends at 3.
         Dim page = doc.DocumentLayout.GetPage(pageIndex)

         Do While page IsNot Nothing
            pageIndex += 1
            page = doc.DocumentLayout.GetPage(pageIndex)
         Loop

         ' Remove the last page if it's empty
         If pageIndex > 1 Then

            ' A single-page document is never trimmed; otherwise the page at pageIndex - 1 is the
            ' last one.
            Dim lastPageArea = doc.DocumentLayout.GetPage(pageIndex - 1).PageAreas
            ' The range starts one position before the first page area, taking in the character
            ' before the page, and ends at the end of the last area. If the first area starts at
            ' 100 and the last starts at 120 with length 10, the range starts at 99 with length
            ' 130 - 100 + 1 = 31.
            Dim lastPageRange = doc.Document.CreateRange(lastPageArea(0).Range.Start - 1, lastPageArea(lastPageArea.Count - 1).Range.Start + lastPageArea(lastPageArea.Count - 1).Range.Length - lastPageArea(0).Range.Start + 1)

            Dim lastPageText = doc.Document.GetText(lastPageRange)

            ' Carriage returns, line feeds and surrounding whitespace are ignored. If nothing else
            ' remains, the whole range is deleted, including the character before the page.
            If lastPageText.Replace(ChrW(13), "").Replace(ChrW(10), "").Trim() = "" Then
               doc.Document.Delete(lastPageRange)
            End If
         End If

         ' Save the document to a memory stream and load it into the printing document
         Using stream = New MemoryStream()

            ' The stream is rewound to position 0 after saving; otherwise LoadDocument would start
            ' reading at the stream's end.
            doc.SaveDocument(stream, DocumentFormat.Rtf)
            stream.Seek(0, SeekOrigin.Begin)
            ' Whatever rtfEdit held before is replaced by the trimmed document.
            rtfEdit.LoadDocument(stream, DocumentFormat.Rtf)

         End Using

         End Using

      Catch ex As Exception
         GeneralError(MethodBase.GetCurrentMethod().Name, ex)
      End Try

   End Sub

   ''' <summary>
   ''' Builds the footer of the first section only; later sections reuse it through the loop at the
   ''' end.
   ''' </summary>
   Friend Sub RTFAddPaginationFooter(ByVal sFooter As String, ByVal bWatermark As Boolean)

      Dim sWM As String = ""

      Try

         ' A missing logo file is skipped silently, leaving only the text and page number.
         sWM = gsSystemPath & "\Contents\HTML\Images\fenrirel-logo.png"

         rtfEdit.BeginUpdate()

         Dim section = rtfEdit.Document.Sections(0)
         Dim footer = section.BeginUpdateFooter()

         ' Each insertion goes at the current end of the footer, so the text, then the page
         ' number, then the picture appear in that order.
         Dim sPageText = footer.InsertText(footer.CreatePosition(footer.Range.End.ToInt()), sFooter & " ")
         Dim pageNumberField = footer.Fields.Create(footer.CreatePosition(footer.Range.End.ToInt()), "PAGE")

         'Set up the watermark
         If bWatermark Then
            If File.Exists(sWM) Then
               Dim shape = footer.Shapes.InsertPicture(footer.CreatePosition(footer.Range.End.ToInt()), Image.FromFile(IO.Path.GetFullPath(sWM)))
               ' CLng rounds the offsets to whole units with banker's rounding. With an 8.5 x 11
               ' inch page, 8.5 - 1.5 = 7 and 11 - 0.5 = 10.5, which rounds to 10.
               shape.Offset = New PointF(CLng(section.Page.Width - (1.5)), CLng(section.Page.Height - (0.5)))
            End If
         End If

         ' The formatting covers the whole footer range after insertion, so the text and page
         ' number are both bold 8-point Verdana.
         Dim characterProperties = footer.BeginUpdateCharacters(footer.Range)
         characterProperties.Bold = True
         characterProperties.FontSize = 8
         characterProperties.FontName = "Verdana"
         characterProperties.ForeColor = Color.DarkSlateGray
         footer.EndUpdateCharacters(characterProperties)

         Dim properties = footer.BeginUpdateParagraphs(footer.Range)
         properties.Alignment = ParagraphAlignment.Center
         footer.EndUpdateParagraphs(properties)

         ' With this False the first page shows the same footer as the others.
         section.DifferentFirstPage = False

         ' Updating the fields makes the PAGE field show real page numbers.
         footer.Fields.Update()

         ' EndUpdateFooter must close the matching BeginUpdateFooter before rtfEdit.EndUpdate ends
         ' the batch.
         section.EndUpdateFooter(footer)

         rtfEdit.EndUpdate()

         ' Sections from index 1 on link to the previous footer, so every section shows the same
         ' footer, and they get a 0.25 top margin in the current unit. The loop does not run for a
         ' single-section document.
         For x = 1 To rtfEdit.Document.Sections.Count - 1
            Dim s As Section = rtfEdit.Document.Sections(x)
            s.Margins.Top = 0.25
            s.LinkFooterToPrevious()
            s.DifferentFirstPage = False
         Next

      Catch ex As Exception
         GeneralErrorNoDialog(MethodBase.GetCurrentMethod().Name, ex)
      End Try

   End Sub

End Module
