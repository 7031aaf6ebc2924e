' Stand-in for DevExpress: the rich-text editor control and its document server
' (DevExpress.XtraRichEdit). Documents load from and save to RTF, HTML, plain text and OpenXml, and
' export to PDF; the control shows its document in a RichTextBox where it can be edited.
Imports System.IO
Imports DevExpress.Utils
Imports DevExpress.XtraRichEdit.API.Layout
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.XtraRichEdit.Model

Namespace DevExpress.XtraRichEdit

    ''' <summary>
    ''' Only these five formats exist in this stub; the DevExpress enumeration has others as well,
    ''' such as Doc, Mht and OpenDocument.
    ''' </summary>
    Public Enum DocumentFormat
        Undefined = 0
        PlainText = 1
        Rtf = 2
        Html = 3
        OpenXml = 4
    End Enum

    Public Enum RichEditTableGridLinesVisibility
        Auto = 0
        Visible = 1
        Hidden = 2
    End Enum

    Public Class TableOptions
        ''' <summary>
        ''' The control shown here never reads this setting, whereas in DevExpress it decides
        ''' whether table grid lines without borders are drawn.
        ''' </summary>
        Public Property GridLines As RichEditTableGridLinesVisibility = RichEditTableGridLinesVisibility.Auto
    End Class

    Public Class RichEditControlOptions
        Public ReadOnly Property TableOptions As New TableOptions
    End Class

    Public Class RichEditAppearance
        Public ReadOnly Property Text As New AppearanceObject
    End Class

    ''' <summary>The loading, saving and export that the control and the server share.</summary>
    Friend Class DocHost
        Friend ReadOnly Doc As New Document()

        Friend Shared Function NormPath(sPath As String) As String
            If Path.DirectorySeparatorChar = "\"c Then Return sPath
            Return sPath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Friend Sub Load(sPath As String, fmt As DocumentFormat)
            sPath = NormPath(sPath)
            Dim ab As Byte() = File.ReadAllBytes(sPath)
            If fmt = DocumentFormat.Undefined Then fmt = DetectFormat(sPath, ab.Take(16).ToArray())
            Doc.SetModel(DocFormats.Read(New MemoryStream(ab), fmt, Path.GetDirectoryName(Path.GetFullPath(sPath))))
        End Sub

        Friend Sub Load(stream As Stream, fmt As DocumentFormat)
            Doc.SetModel(DocFormats.Read(stream, fmt, Directory.GetCurrentDirectory()))
        End Sub

        Friend Sub Save(sPath As String, fmt As DocumentFormat)
            sPath = NormPath(sPath)
            If fmt = DocumentFormat.Undefined Then fmt = DetectFormat(sPath, New Byte() {})
            Using fs As FileStream = File.Create(sPath)
                DocFormats.Write(Doc, fs, fmt)
            End Using
        End Sub

        Friend Sub ExportPdf(sPath As String)
            Using fs As FileStream = File.Create(NormPath(sPath))
                DevExpress.Pdf.Native.ExportPdf(Doc, fs)
            End Using
        End Sub

        Friend Function GetString(fmt As DocumentFormat) As String
            Select Case fmt
                Case DocumentFormat.Rtf : Return WriteRtf(Doc)
                Case DocumentFormat.Html : Return WriteHtml(Doc.mModel)
                Case Else : Return Doc.mModel.GetText(0, Doc.mModel.Length)
            End Select
        End Function

        Friend Sub SetString(s As String, fmt As DocumentFormat)
            Select Case fmt
                Case DocumentFormat.Rtf : Doc.SetModel(ReadRtf(If(s, "")))
                Case DocumentFormat.Html : Doc.SetModel(ReadHtml(If(s, ""), Directory.GetCurrentDirectory()))
                Case Else : Doc.SetModel(ReadPlain(If(s, "")))
            End Select
        End Sub
    End Class

    ''' <summary>A rich-text document without a window: load, change, save and export.</summary>
    Public Class RichEditDocumentServer
        Implements IDisposable
        Private ReadOnly mHost As New DocHost()

        ''' <summary>Holds nothing that needs releasing.</summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Public ReadOnly Property Document As Document
            Get
                Return mHost.Doc
            End Get
        End Property

        Public ReadOnly Property DocumentLayout As DocumentLayout
            Get
                Return New DocumentLayout(mHost.Doc)
            End Get
        End Property

        Public Sub LoadDocument(fileName As String)
            mHost.Load(fileName, DocumentFormat.Undefined)
        End Sub
        Public Sub LoadDocument(fileName As String, documentFormat As DocumentFormat)
            mHost.Load(fileName, documentFormat)
        End Sub
        Public Sub LoadDocument(stream As Stream, documentFormat As DocumentFormat)
            mHost.Load(stream, documentFormat)
        End Sub
        Public Sub SaveDocument(fileName As String, documentFormat As DocumentFormat)
            mHost.Save(fileName, documentFormat)
        End Sub
        Public Sub SaveDocument(stream As Stream, documentFormat As DocumentFormat)
            DocFormats.Write(mHost.Doc, stream, documentFormat)
        End Sub
        Public Sub ExportToPdf(fileName As String)
            mHost.ExportPdf(fileName)
        End Sub
        Public Sub ExportToPdf(stream As Stream)
            DevExpress.Pdf.Native.ExportPdf(mHost.Doc, stream)
        End Sub
        Public Property Text As String
            Get
                Return mHost.GetString(DocumentFormat.PlainText)
            End Get
            Set(value As String)
                mHost.SetString(value, DocumentFormat.PlainText)
            End Set
        End Property
        Public Property RtfText As String
            Get
                Return mHost.GetString(DocumentFormat.Rtf)
            End Get
            Set(value As String)
                mHost.SetString(value, DocumentFormat.Rtf)
            End Set
        End Property
        Public Property HtmlText As String
            Get
                Return mHost.GetString(DocumentFormat.Html)
            End Get
            Set(value As String)
                mHost.SetString(value, DocumentFormat.Html)
            End Set
        End Property
    End Class

    ''' <summary>The editor control: its document shown and edited in a RichTextBox. Text typed,
    ''' cut or pasted there goes back into the document before it is read, saved, exported or
    ''' printed; the format commands of the bar items act on the document itself.</summary>
    Public Class RichEditControl
        Inherits Control
        Private ReadOnly mHost As New DocHost()
        Friend ReadOnly mBox As New RichTextBox()
        Private miUpdate As Integer
        Private mbPushing As Boolean
        Private mbDirty As Boolean
        Private mbStale As Boolean

        Public ReadOnly Property Options As New RichEditControlOptions
        Public ReadOnly Property Appearance As New RichEditAppearance
        ''' <summary>
        ''' Only kept: nothing in this control reads it, whereas DevExpress uses the menu manager
        ''' for the editor's own menus.
        ''' </summary>
        Public Property MenuManager As Object

        Public Sub New()
            mBox.Dock = DockStyle.Fill
            mBox.BorderStyle = BorderStyle.None
            mBox.HideSelection = False
            Controls.Add(mBox)
            AddHandler mBox.TextChanged, Sub() If Not mbPushing Then mbDirty = True
            AddHandler mHost.Doc.ModelChanged, Sub() If miUpdate = 0 Then ShowDocument()
            AddHandler Appearance.Text.Changed, Sub() mBox.Font = Appearance.Text.Font
        End Sub

        ''' <summary>The document with any edits made in the box taken in.</summary>
        Friend Function GetDoc() As Document
            If mbDirty Then
                mbDirty = False
                TakeBoxText()
            End If
            Return mHost.Doc
        End Function

        ''' <summary>Puts the box's changed stretch of text in place of the document's. The box
        ''' holds one character for each of the document's: a line end for a paragraph mark or
        ''' page break, and a stand-in character for a picture.</summary>
        Private Sub TakeBoxText()
            Dim m As DocModel = mHost.Doc.mModel
            Dim sOld As String = m.Text
            Dim sNew As String = mBox.Text
            Dim Same = Function(a As Char, b As Char) a = b OrElse a = PictureChar OrElse
                                                         (b = ChrW(10) AndAlso (a = ChrW(13) OrElse a = ChrW(12)))
            Dim p As Integer = 0
            Do While p < sOld.Length AndAlso p < sNew.Length AndAlso Same(sOld(p), sNew(p)) : p += 1 : Loop
            Dim q As Integer = 0
            Do While q < sOld.Length - p AndAlso q < sNew.Length - p AndAlso Same(sOld(sOld.Length - 1 - q), sNew(sNew.Length - 1 - q)) : q += 1 : Loop
            If sOld.Length - p - q > 0 Then m.Delete(p, sOld.Length - p - q)
            If sNew.Length - p - q > 0 Then m.Insert(p, sNew.Substring(p, sNew.Length - p - q).Replace(vbLf, vbCr))
            mHost.Doc.Version += 1
        End Sub

        Private Sub ShowDocument()
            mbStale = True
            mbDirty = False
            If IsHandleCreated Then
                BeginInvoke(New MethodInvoker(AddressOf PushDocument))
            End If
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            If mbStale Then BeginInvoke(New MethodInvoker(AddressOf PushDocument))
        End Sub

        ''' <summary>Puts the document into the box, as RTF where the box reads it, else as text.</summary>
        Friend Sub PushDocument()
            If Not mbStale Then Exit Sub
            mbStale = False
            mbPushing = True
            Dim iStart As Integer = mBox.SelectionStart, iLength As Integer = mBox.SelectionLength
            Try
                Try
                    ' The box can't show pictures: each stands as one character there.
                    mBox.Rtf = WriteRtf(mHost.Doc, False)
                Catch
                    mBox.Text = mHost.Doc.mModel.Text.Replace(vbCr, vbLf)
                End Try
                mBox.Select(Math.Min(iStart, mBox.TextLength), iLength)
                mbDirty = False
            Finally
                mbPushing = False
            End Try
        End Sub

        Public ReadOnly Property Document As Document
            Get
                Return GetDoc()
            End Get
        End Property

        Public ReadOnly Property DocumentLayout As DocumentLayout
            Get
                Return New DocumentLayout(GetDoc())
            End Get
        End Property

        Public Sub BeginUpdate()
            GetDoc()
            miUpdate += 1
        End Sub

        Public Sub EndUpdate()
            miUpdate = Math.Max(0, miUpdate - 1)
            If miUpdate = 0 Then ShowDocument()
        End Sub

        Public Sub LoadDocument(fileName As String)
            mHost.Load(fileName, DocumentFormat.Undefined)
        End Sub
        Public Sub LoadDocument(fileName As String, documentFormat As DocumentFormat)
            mHost.Load(fileName, documentFormat)
        End Sub
        Public Sub LoadDocument(stream As Stream, documentFormat As DocumentFormat)
            mHost.Load(stream, documentFormat)
        End Sub
        Public Sub SaveDocument(fileName As String, documentFormat As DocumentFormat)
            GetDoc()
            mHost.Save(fileName, documentFormat)
        End Sub
        Public Sub SaveDocument(stream As Stream, documentFormat As DocumentFormat)
            DocFormats.Write(GetDoc(), stream, documentFormat)
        End Sub
        Public Sub ExportToPdf(fileName As String)
            GetDoc()
            mHost.ExportPdf(fileName)
        End Sub
        Public Sub ExportToPdf(stream As Stream)
            DevExpress.Pdf.Native.ExportPdf(GetDoc(), stream)
        End Sub

        Public Overrides Property Text As String
            Get
                GetDoc()
                Return mHost.GetString(DocumentFormat.PlainText)
            End Get
            Set(value As String)
                mHost.SetString(value, DocumentFormat.PlainText)
            End Set
        End Property
        Public Property RtfText As String
            Get
                GetDoc()
                Return mHost.GetString(DocumentFormat.Rtf)
            End Get
            Set(value As String)
                mHost.SetString(value, DocumentFormat.Rtf)
            End Set
        End Property
        Public Property HtmlText As String
            Get
                GetDoc()
                Return mHost.GetString(DocumentFormat.Html)
            End Get
            Set(value As String)
                mHost.SetString(value, DocumentFormat.Html)
            End Set
        End Property
    End Class

End Namespace
