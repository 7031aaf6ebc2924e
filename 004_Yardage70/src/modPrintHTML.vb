''' <summary>
''' Prepares and shows the rich-text report held in rtfEdit. A file is loaded through an off-screen
''' document server, a blank last page is dropped, and the result is handed to rtfEdit as RTF. The
''' unit setting then picks the paper and margins. A centered page-number footer is built on the
''' first section, and later sections are linked to it. Finally the preview window is skinned and
''' shown either modally or inside the main MDI window. The footer's picture offset and
''' later-section margins are read in the document unit chosen by the page-style routine.
''' </summary>
Module modPrintHTML

    Friend Sub PrintRTFDocument(bModal As Boolean)

        ' Compared against bModal below: True selects the modal preview dialog, False docks the
        ' preview as an MDI child of frmYardageMain.
        Dim bEnableMDI As Boolean = True

        Try
            ' The preview window settings are applied before the document is built, so the form
            ' opened below already carries the application skin and has no minimize, maximize or
            ' taskbar entry.
            ctrlPrintSys.PreviewFormEx.AllowFormSkin = True
            ctrlPrintSys.PreviewFormEx.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ctrlPrintSys.PreviewFormEx.MinimizeBox = False
            ctrlPrintSys.PreviewFormEx.MaximizeBox = False
            ctrlPrintSys.PreviewFormEx.ShowInTaskbar = False
            ctrlPrintSys.PreviewFormEx.HelpButton = True
            ' CreateDocument builds the printable pages from the link's source before the
            ' printing-system command and either preview call run.
            ctrlPrintLink.CreateDocument()
            ctrlPrintLink.PrintingSystem.ExecCommand(CType(52, DevExpress.XtraPrinting.PrintingSystemCommand))

            Select Case bModal
                Case bEnableMDI
                    ctrlPrintLink.ShowPreviewDialog()
                Case Else
                    ' The non-modal preview must get its MDI parent before ShowPreview; that call
                    ' returns at once and the preview stays open beside the main window.
                    ctrlPrintSys.PreviewFormEx.MdiParent = frmYardageMain
                    ctrlPrintLink.ShowPreview()

            End Select

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub


    ''' <summary>
    ''' Only the first section's page is set, and an iUnits value other than 0 or 1 leaves the
    ''' document's unit, paper and margins as they were.
    ''' </summary>
    Friend Sub SetRTFPageStyle()

        'DETERMINES IF PORTRAIT OR LANDSCAPE VIEW

        Dim dLeft As Single = 0.5
        Dim dRight As Single = 0.5
        Dim dTop As Single = 0.5
        ' These are inch margins for unit 0; the metric branch overwrites all four with millimetre
        ' values, and 13 and 19 are close to 0.5 inch (12.7 mm) and 0.75 inch (19.05 mm).
        Dim dBottom As Single = 0.75

        Try

            Select Case udtGlobal.iUnits
                Case 0
                    ' The unit is set before the margins because the margin numbers are read in
                    ' the current document unit, so 0.5 here means half an inch.
                    rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Inch 'INCHES ON SCREEN
                    rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.Letter 'US PAPER SIZE
                    rtfEdit.Document.Sections(0).Margins.Left = dLeft 'H BORDER
                    rtfEdit.Document.Sections(0).Margins.Right = dRight 'H BORDER
                    rtfEdit.Document.Sections(0).Margins.Top = dTop 'V BORDERS
                    rtfEdit.Document.Sections(0).Margins.Bottom = dBottom 'V BORDERS

                Case 1
                    dLeft = 13
                    dRight = 13
                    dTop = 13
                    dBottom = 19

                    rtfEdit.Document.Unit = DevExpress.Office.DocumentUnit.Millimeter 'MILLIMETERS ON SCREEN
                    rtfEdit.Document.Sections(0).Page.PaperKind = DevExpress.Drawing.Printing.DXPaperKind.A4 'EUROPEAN PAPER SIZE
                    rtfEdit.Document.Sections(0).Margins.Left = dLeft 'H BORDER
                    rtfEdit.Document.Sections(0).Margins.Right = dRight 'H BORDER
                    rtfEdit.Document.Sections(0).Margins.Top = dTop 'V BORDERS
                    rtfEdit.Document.Sections(0).Margins.Bottom = dBottom 'V BORDERS


            End Select

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

    ''' <summary>
    ''' The file is loaded through an off-screen RichEditDocumentServer so its layout can be
    ''' measured and trimmed before anything reaches rtfEdit; a failed load or layout call ends in
    ''' GeneralError and leaves rtfEdit unchanged.
    ''' </summary>
    Friend Sub RTFLoadDocument(filePath As String)
        Try
            Dim rtfServer As New DevExpress.XtraRichEdit.RichEditDocumentServer()
            rtfServer.LoadDocument(filePath)
            Dim page As Integer = 0
            Dim layoutPage As DevExpress.XtraRichEdit.API.Layout.LayoutPage = rtfServer.DocumentLayout.GetPage(page)
            ' Pages are counted by asking for successive indexes until GetPage returns Nothing;
            ' afterwards page holds the page count, e.g. 3 for pages 0 to 2.
            Do While layoutPage IsNot Nothing
                page += 1
                layoutPage = rtfServer.DocumentLayout.GetPage(page)
            Loop
            If page > 1 Then
                Dim pageAreas As DevExpress.XtraRichEdit.API.Layout.LayoutPageAreaCollection = rtfServer.DocumentLayout.GetPage(page - 1).PageAreas
                ' The range starts one character before the last page's first area and ends at the
                ' end of its last area. With the first area starting at 100 and a single last area
                ' at 100 of length 5, this is CreateRange(99, 6), covering 99 to 104, so the
                ' character just before the page is deleted along with it.
                Dim documentRange As DevExpress.XtraRichEdit.API.Native.DocumentRange = rtfServer.Document.CreateRange(pageAreas(0).Range.Start - 1, pageAreas(pageAreas.Count - 1).Range.Start + pageAreas(pageAreas.Count - 1).Range.Length - pageAreas(0).Range.Start + 1)
                Dim text As String = rtfServer.Document.GetText(documentRange)
                ' The page is removed only if it holds nothing but line breaks and spaces; a last
                ' page with any visible text is kept, and a one-page document is never trimmed.
                If text.Replace(vbCr, "").Replace(vbLf, "").Trim() = "" Then rtfServer.Document.Delete(documentRange)
            End If

            Using stream As New IO.MemoryStream()
                rtfServer.SaveDocument(stream, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
                ' SaveDocument leaves the position at the end of the stream, so the stream is
                ' rewound before rtfEdit reads it back.
                stream.Seek(0, IO.SeekOrigin.Begin)
                rtfEdit.LoadDocument(stream, DevExpress.XtraRichEdit.DocumentFormat.Rtf)
            End Using
        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try
    End Sub

    ''' <summary>
    ''' The footer is built only on section 0, and this routine has no error handler, so any
    ''' failure, such as a picture that cannot be loaded, reaches the caller.
    ''' </summary>
    Friend Sub RTFAddPaginationFooter(sFooter As String, bWatermark As Boolean)

        Dim filePath As String = gsSystemPath & "\Contents\HTML\Images\fenrirel-logo.png"

        rtfEdit.BeginUpdate()

        Dim sec As DevExpress.XtraRichEdit.API.Native.Section = rtfEdit.Document.Sections(0)
        Dim subDoc As DevExpress.XtraRichEdit.API.Native.SubDocument = sec.BeginUpdateFooter()
        ' Each insertion recomputes the end of the footer, so the text, a trailing space, the PAGE
        ' field and the optional picture follow one another; a footer text of "Page" shows as
        ' "Page 3" on the third page.
        Dim range As DevExpress.XtraRichEdit.API.Native.DocumentRange = subDoc.InsertText(subDoc.CreatePosition(subDoc.Range.[End].ToInt()), sFooter & " ")
        Dim fld As DevExpress.XtraRichEdit.API.Native.Field = subDoc.Fields.Create(subDoc.CreatePosition(subDoc.Range.[End].ToInt()), "PAGE")

        If bWatermark Then
            If IO.File.Exists(filePath) Then
                Dim newPic As DevExpress.XtraRichEdit.API.Native.Shape = subDoc.Shapes.InsertPicture(subDoc.CreatePosition(subDoc.Range.[End].ToInt()), Image.FromFile(IO.Path.GetFullPath(filePath)))
                ' The offset uses the page size in the current document unit, rounded by CLng. On
                ' Letter in inches that is 8.5 - 1.5 = 7 and 11 - 0.5 = 10.5, which CLng rounds to
                ' the even 10; on A4 in millimetres, 208.5 and 296.5 become 208 and 296.
                newPic.Offset = New PointF(CLng(sec.Page.Width - 1.5), CLng(sec.Page.Height - 0.5))
            End If
        End If

        'Formatting - Characters
        Dim chPr As DevExpress.XtraRichEdit.API.Native.CharacterProperties = subDoc.BeginUpdateCharacters(subDoc.Range)
        ' The formatting is applied to the whole footer range after all insertions, so the text,
        ' the page-number field and anything already in the footer share the bold 8-point style.
        chPr.Bold = True
        chPr.FontSize = 8.0
        chPr.FontName = "Verdana"
        chPr.ForeColor = Color.DarkSlateGray
        subDoc.EndUpdateCharacters(chPr)


        'Formatting - PARAGRAPH
        Dim pPr As DevExpress.XtraRichEdit.API.Native.ParagraphProperties = subDoc.BeginUpdateParagraphs(subDoc.Range)
        pPr.Alignment = DevExpress.XtraRichEdit.API.Native.ParagraphAlignment.Center
        subDoc.EndUpdateParagraphs(pPr)

        ' The same footer is kept on the first page instead of a separate first-page footer.
        sec.DifferentFirstPage = False

        ' The field results are updated before EndUpdateFooter closes the footer, so the page
        ' numbers are filled in when it is shown.
        subDoc.Fields.Update()
        sec.EndUpdateFooter(subDoc)


        rtfEdit.EndUpdate()

        ' Later sections, if any, reuse section 0's footer through LinkFooterToPrevious; with one
        ' section the loop does not run. Their 0.25 top margin is in the document unit, so it
        ' means a quarter inch or a quarter millimetre depending on SetRTFPageStyle.
        For sectionIndex As Integer = 1 To rtfEdit.Document.Sections.Count - 1
            Dim section As DevExpress.XtraRichEdit.API.Native.Section = rtfEdit.Document.Sections(sectionIndex)
            section.Margins.Top = 0.25
            section.LinkFooterToPrevious()
            section.DifferentFirstPage = False
        Next

    End Sub

End Module
