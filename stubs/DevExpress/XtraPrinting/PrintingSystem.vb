' Stand-in for DevExpress: the printing system, its links and the print preview
' (DevExpress.XtraPrinting). There is no printer here: printing renders the pages to PNG files in
' the program folder's Printouts\ (the printer stand-in), and the preview shows those pages.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.Model

Namespace DevExpress.XtraPrinting

    Public Enum PrintingSystemCommand
        None = 0
        Print = 1
        PrintDirect = 2
        PageSetup = 3
        ExportPdf = 20
        ClosePreview = 40
        FileWordPreview = 52
    End Enum

    ''' <summary>One printed page.</summary>
    Public Class Page
        Friend ReadOnly Index As Integer
        Friend ReadOnly Image As Image
        Friend Sub New(iIndex As Integer, img As Image)
            Index = iIndex : Image = img
        End Sub
    End Class

    Public Class LinkCollection
        Inherits Collection(Of Object)
        Private ReadOnly mSystem As PrintingSystem
        Friend Sub New(ps As PrintingSystem)
            mSystem = ps
        End Sub
        Public Sub AddRange(links As Object())
            For Each o As Object In links : Add(o) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            Dim link As PrintableComponentLink = TryCast(item, PrintableComponentLink)
            If link IsNot Nothing AndAlso link.PrintingSystemBase Is Nothing Then link.PrintingSystemBase = mSystem
        End Sub
    End Class

    ''' <summary>The preview window: the pages one under another, with Print and Close.</summary>
    Public Class PrintPreviewFormEx
        Inherits XtraForm
        Private ReadOnly mSystem As PrintingSystem
        Private ReadOnly mPanel As New FlowLayoutPanel()

        Friend Sub New(ps As PrintingSystem)
            mSystem = ps
            Text = "Print Preview"
            Size = New Size(900, 750)
            StartPosition = FormStartPosition.CenterParent
            mPanel.Dock = DockStyle.Fill
            mPanel.AutoScroll = True
            mPanel.FlowDirection = FlowDirection.TopDown
            mPanel.WrapContents = False
            mPanel.BackColor = Color.DarkGray
            Dim bar As New ToolStrip() With {.Dock = DockStyle.Top}
            bar.Items.Add("Print", Nothing, Sub() mSystem.Print())
            bar.Items.Add("Close", Nothing, Sub() Close())
            Controls.Add(mPanel)
            Controls.Add(bar)
        End Sub

        Friend Sub ShowPages()
            mPanel.Controls.Clear()
            For Each pg As Page In mSystem.Pages
                Dim w As Integer = CInt(pg.Image.Width * 0.8), h As Integer = CInt(pg.Image.Height * 0.8)
                mPanel.Controls.Add(New PictureBox() With {.Image = pg.Image, .SizeMode = PictureBoxSizeMode.Zoom,
                                    .Size = New Size(w, h), .BackColor = Color.White, .Margin = New Padding(12)})
            Next
        End Sub
    End Class

    Public Class PrintingSystem
        Inherits Component
        Implements ISupportInitialize
        Private mPreview As PrintPreviewFormEx

        Public ReadOnly Property Links As LinkCollection
        Friend ReadOnly Pages As New List(Of Page)

        Public Sub New()
            Links = New LinkCollection(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public ReadOnly Property PreviewFormEx As PrintPreviewFormEx
            Get
                If mPreview Is Nothing OrElse mPreview.IsDisposed Then mPreview = New PrintPreviewFormEx(Me)
                Return mPreview
            End Get
        End Property

        Friend Sub SetPages(images As IEnumerable(Of Image))
            Pages.Clear()
            For Each img As Image In images
                Pages.Add(New Page(Pages.Count, img))
            Next
        End Sub

        Public Sub ExecCommand(command As PrintingSystemCommand)
            Select Case command
                ' Only Print, PrintDirect and ClosePreview do anything in this stub, and Print and
                ' PrintDirect both save page files without a dialog. Every other command, such as
                ' PageSetup or ExportPdf, is silently ignored. In DevExpress, Print opens the
                ' Print dialog, PageSetup opens page setup and ExportPdf exports the document.
                Case PrintingSystemCommand.Print, PrintingSystemCommand.PrintDirect : Print()
                Case PrintingSystemCommand.ClosePreview : If mPreview IsNot Nothing Then mPreview.Close()
            End Select
        End Sub

        ''' <summary>The printer stand-in: each page goes to a PNG file in the program folder's Printouts\.</summary>
        Public Sub Print()
            If Pages.Count = 0 Then
                For Each link As Object In Links
                    If TypeOf link Is PrintableComponentLink Then DirectCast(link, PrintableComponentLink).CreateDocument() : Exit For
                Next
            End If
            Dim sFolder As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Printouts")
            Directory.CreateDirectory(sFolder)
            Dim sJob As String = "Print_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fff")
            For Each pg As Page In Pages
                Dim sFile As String = Path.Combine(sFolder, sJob & "_p" & (pg.Index + 1) & ".png")
                pg.Image.Save(sFile, Imaging.ImageFormat.Png)
            Next
        End Sub

        Public Sub PrintDlg()
            ' In DevExpress, PrintDlg shows the standard Print dialog first. In this stub there is
            ' no dialog: it goes straight to Print.
            Print()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Prints a component: a rich-text editor or server by its laid-out pages, any other
    ''' control as it is drawn on screen.</summary>
    Public Class PrintableComponentLink
        Inherits Component
        Private mSystem As PrintingSystem

        Public Property Component As Object
        Public Property Landscape As Boolean
        Public Property PaperKind As DXPaperKind = DXPaperKind.Letter

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Property PrintingSystemBase As PrintingSystem
            Get
                Return mSystem
            End Get
            Set(value As PrintingSystem)
                mSystem = value
                If value IsNot Nothing AndAlso Not value.Links.Contains(Me) Then value.Links.Add(Me)
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                If mSystem Is Nothing Then PrintingSystemBase = New PrintingSystem()
                Return mSystem
            End Get
        End Property

        Public Sub CreateDocument()
            Const iDpi As Integer = 100
            Dim images As New List(Of Image)
            If TypeOf Component Is RichEditControl Then
                images.AddRange(PageBuilder.RenderPages(DirectCast(Component, RichEditControl).GetDoc(), iDpi))
            ElseIf TypeOf Component Is RichEditDocumentServer Then
                images.AddRange(PageBuilder.RenderPages(DirectCast(Component, RichEditDocumentServer).Document, iDpi))
            ElseIf TypeOf Component Is Control Then
                Dim ctl As Control = DirectCast(Component, Control)
                Dim sz As SizeF = PaperSizePoints(PaperKind)
                If Landscape Then sz = New SizeF(sz.Height, sz.Width)
                Dim page As New Bitmap(CInt(sz.Width * iDpi / 72), CInt(sz.Height * iDpi / 72))
                Using shot As New Bitmap(Math.Max(1, ctl.Width), Math.Max(1, ctl.Height)), g As Graphics = Graphics.FromImage(page)
                    ctl.DrawToBitmap(shot, New Rectangle(0, 0, shot.Width, shot.Height))
                    g.Clear(Color.White)
                    Dim ml As Integer = iDpi, mt As Integer = iDpi   ' one inch
                    Dim f As Single = Math.Min(1.0F, Math.Min((page.Width - 2 * ml) / CSng(shot.Width), (page.Height - 2 * mt) / CSng(shot.Height)))
                    g.DrawImage(shot, ml, mt, shot.Width * f, shot.Height * f)
                End Using
                images.Add(page)
            End If
            PrintingSystem.SetPages(images)
        End Sub

        Private Sub Prepare()
            If PrintingSystem.Pages.Count = 0 Then CreateDocument()
            PrintingSystem.PreviewFormEx.ShowPages()
        End Sub

        Public Sub ShowPreview()
            Prepare()
            PrintingSystem.PreviewFormEx.Show()
        End Sub

        Public Sub ShowPreviewDialog()
            Prepare()
            PrintingSystem.PreviewFormEx.ShowDialog()
        End Sub

        Public Sub Print()
            CreateDocument()
            PrintingSystem.Print()
        End Sub

        Public Sub PrintDlg()
            ' In DevExpress, the link's PrintDlg shows the Print dialog. In this stub it only
            ' rebuilds the pages and saves them through Print.
            Print()
        End Sub
    End Class

End Namespace
