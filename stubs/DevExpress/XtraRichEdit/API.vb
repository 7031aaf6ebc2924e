' Stand-in for DevExpress: the document API of the rich-text editor
' (DevExpress.XtraRichEdit.API.Native and DevExpress.XtraRichEdit.API.Layout).
Imports System.Collections.ObjectModel
Imports DevExpress.Office
Imports DevExpress.Drawing.Printing
Imports DevExpress.XtraRichEdit.Model

Namespace DevExpress.XtraRichEdit.API.Native

    Public Enum ParagraphAlignment
        Left = 0
        Right = 1
        Center = 2
        Justify = 3
    End Enum

    Public Class DocumentPosition
        Private ReadOnly miPos As Integer
        Friend Sub New(iPos As Integer)
            miPos = iPos
        End Sub
        Public Function ToInt() As Integer
            Return miPos
        End Function
        Public Overrides Function ToString() As String
            Return miPos.ToString()
        End Function
    End Class

    Public Class DocumentRange
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Friend Sub New(iStart As Integer, iLength As Integer)
            Start = New DocumentPosition(iStart)
            [End] = New DocumentPosition(iStart + iLength)
        End Sub
        Public ReadOnly Property Length As Integer
            Get
                Return [End].ToInt() - Start.ToInt()
            End Get
        End Property
    End Class

    Public Class CharacterProperties
        Friend ReadOnly mRange As DocumentRange
        Public Property Bold As Boolean?
        Public Property FontSize As Single?
        Public Property FontName As String
        Public Property ForeColor As Color?
        Friend Sub New(range As DocumentRange)
            mRange = range
        End Sub
    End Class

    Public Class ParagraphProperties
        Friend ReadOnly mRange As DocumentRange
        Public Property Alignment As ParagraphAlignment?
        Friend Sub New(range As DocumentRange)
            mRange = range
        End Sub
    End Class

    Public Class Field
        Public ReadOnly Property Range As DocumentRange
        Friend Sub New(range As DocumentRange)
            Me.Range = range
        End Sub
    End Class

    Public Class FieldCollection
        Inherits ReadOnlyCollection(Of Field)
        Private ReadOnly mDoc As SubDocument
        Friend Sub New(doc As SubDocument)
            MyBase.New(New List(Of Field))
            mDoc = doc
        End Sub

        ''' <summary>Inserts a field; a PAGE field shows the page number where the page is drawn.</summary>
        Public Function Create(pos As DocumentPosition, code As String) As Field
            ' In this stub the field adds the single character "1" to the text, and its code is
            ' kept only on that run. In DevExpress, the field's code is part of the document text
            ' and Range spans the whole field.
            Dim r As TextRun = mDoc.mModel.Insert(pos.ToInt(), "1")
            r.FieldCode = code.Trim().ToUpperInvariant()
            Dim f As New Field(New DocumentRange(pos.ToInt(), 1))
            Items.Add(f)
            mDoc.Changed()
            Return f
        End Function

        Public Sub Update()
            ' In DevExpress, Update recalculates the field results. In this stub it only marks the
            ' document as changed, so any page number is filled in only when the page is drawn.
            mDoc.Changed()
        End Sub
    End Class

    Public Class Shape
        Private ReadOnly mPic As FloatingPicture
        Private ReadOnly mDoc As SubDocument
        Friend Sub New(doc As SubDocument, pic As FloatingPicture)
            mDoc = doc : mPic = pic
        End Sub
        ''' <summary>The shape's place from the page's top left corner, in the document's unit.</summary>
        Public Property Offset As PointF
            Get
                Dim f As Single = mDoc.PointsPerUnit
                Return New PointF(mPic.Offset.X / f, mPic.Offset.Y / f)
            End Get
            Set(value As PointF)
                Dim f As Single = mDoc.PointsPerUnit
                mPic.Offset = New PointF(value.X * f, value.Y * f)
                mDoc.Changed()
            End Set
        End Property
    End Class

    Public Class ShapeCollection
        Inherits ReadOnlyCollection(Of Shape)
        Private ReadOnly mDoc As SubDocument
        Friend Sub New(doc As SubDocument)
            MyBase.New(New List(Of Shape))
            mDoc = doc
        End Sub
        Public Function InsertPicture(pos As DocumentPosition, image As Image) As Shape
            Dim pic As New FloatingPicture() With {.Picture = image}
            mDoc.mModel.Pictures.Add(pic)
            Dim s As New Shape(mDoc, pic)
            Items.Add(s)
            mDoc.Changed()
            Return s
        End Function
    End Class

    ''' <summary>A part of a document with its own text: the main body, a header or a footer.</summary>
    Public Class SubDocument
        Friend mModel As DocModel
        Friend mOwner As Document
        Public ReadOnly Property Fields As FieldCollection
        Public ReadOnly Property Shapes As ShapeCollection

        Friend Sub New(model As DocModel, owner As Document)
            mModel = model : mOwner = If(owner, TryCast(Me, Document))
            Fields = New FieldCollection(Me)
            Shapes = New ShapeCollection(Me)
        End Sub

        Friend ReadOnly Property PointsPerUnit As Single
            Get
                Return UnitPoints(mOwner.Unit)
            End Get
        End Property

        Friend Overridable Sub Changed()
            If mOwner IsNot Nothing AndAlso mOwner IsNot Me Then mOwner.Changed()
        End Sub

        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(0, mModel.Length)
            End Get
        End Property

        Public Function CreatePosition(iPos As Integer) As DocumentPosition
            Return New DocumentPosition(Math.Max(0, Math.Min(iPos, mModel.Length)))
        End Function

        Public Function CreateRange(iStart As Integer, iLength As Integer) As DocumentRange
            Dim n As Integer = mModel.Length
            Dim s As Integer = Math.Max(0, Math.Min(iStart, n))
            Dim e As Integer = Math.Max(s, Math.Min(iStart + iLength, n))
            Return New DocumentRange(s, e - s)
        End Function

        Public Function InsertText(pos As DocumentPosition, text As String) As DocumentRange
            Dim s As String = If(text, "").Replace(vbCrLf, vbCr).Replace(vbLf, vbCr)
            mModel.Insert(pos.ToInt(), s)
            Changed()
            Return New DocumentRange(pos.ToInt(), s.Length)
        End Function

        Public Function GetText(range As DocumentRange) As String
            Return mModel.GetText(range.Start.ToInt(), range.Length)
        End Function

        Public Sub Delete(range As DocumentRange)
            mModel.Delete(range.Start.ToInt(), range.Length)
            Changed()
        End Sub

        Public Function BeginUpdateCharacters(range As DocumentRange) As CharacterProperties
            ' Every property in the returned object starts unset here, so only the values the
            ' caller assigns are applied in EndUpdateCharacters. In DevExpress, the object starts
            ' out holding the range's current formatting.
            Return New CharacterProperties(range)
        End Function

        Public Sub EndUpdateCharacters(cp As CharacterProperties)
            For Each r As TextRun In mModel.RunsIn(cp.mRange.Start.ToInt(), cp.mRange.Length)
                If cp.Bold.HasValue Then r.Bold = cp.Bold.Value
                If cp.FontSize.HasValue Then r.FontSize = cp.FontSize.Value
                If cp.FontName IsNot Nothing Then r.FontName = cp.FontName
                If cp.ForeColor.HasValue Then r.ForeColor = cp.ForeColor.Value
            Next
            Changed()
        End Sub

        Public Function BeginUpdateParagraphs(range As DocumentRange) As ParagraphProperties
            ' In this stub only Alignment exists and starts unset. In DevExpress,
            ' ParagraphProperties holds many more settings, filled with the range's current
            ' values.
            Return New ParagraphProperties(range)
        End Function

        Public Sub EndUpdateParagraphs(pp As ParagraphProperties)
            If Not pp.Alignment.HasValue Then Exit Sub
            ' The whole paragraphs that the range touches take the alignment.
            Dim s As String = mModel.Text
            Dim iStart As Integer = pp.mRange.Start.ToInt()
            Dim iEnd As Integer = pp.mRange.End.ToInt()
            Do While iStart > 0 AndAlso s(iStart - 1) <> vbCr : iStart -= 1 : Loop
            Do While iEnd < s.Length AndAlso (iEnd = 0 OrElse s(iEnd - 1) <> vbCr) : iEnd += 1 : Loop
            For Each r As TextRun In mModel.RunsIn(iStart, iEnd - iStart)
                r.Align = pp.Alignment.Value
            Next
            Changed()
        End Sub
    End Class

    Public Class SectionPage
        Private ReadOnly mSection As Section
        Private mKind As DXPaperKind = DXPaperKind.Letter
        Friend Size As SizeF = PaperSizePoints(DXPaperKind.Letter)   ' points
        Friend Sub New(section As Section)
            mSection = section
        End Sub
        Public Property PaperKind As DXPaperKind
            Get
                Return mKind
            End Get
            Set(value As DXPaperKind)
                mKind = value
                Dim sz As SizeF = PaperSizePoints(value)
                Size = If(Landscape, New SizeF(sz.Height, sz.Width), sz)
                mSection.Changed()
            End Set
        End Property
        Public Property Landscape As Boolean
            Get
                Return Size.Width > Size.Height
            End Get
            Set(value As Boolean)
                If value <> Landscape Then Size = New SizeF(Size.Height, Size.Width) : mSection.Changed()
            End Set
        End Property
        Public Property Width As Single
            Get
                Return Size.Width / mSection.PointsPerUnit
            End Get
            Set(value As Single)
                Size.Width = value * mSection.PointsPerUnit : mKind = DXPaperKind.Custom : mSection.Changed()
            End Set
        End Property
        Public Property Height As Single
            Get
                Return Size.Height / mSection.PointsPerUnit
            End Get
            Set(value As Single)
                Size.Height = value * mSection.PointsPerUnit : mKind = DXPaperKind.Custom : mSection.Changed()
            End Set
        End Property
    End Class

    Public Class SectionMargins
        Private ReadOnly mSection As Section
        Friend Left_, Right_, Top_, Bottom_ As Single   ' points
        Friend Sub New(section As Section)
            mSection = section
            Left_ = 72 : Right_ = 72 : Top_ = 72 : Bottom_ = 72
        End Sub
        Private Function Get_(v As Single) As Single
            Return v / mSection.PointsPerUnit
        End Function
        Private Function Set_(v As Single) As Single
            mSection.Changed()
            Return v * mSection.PointsPerUnit
        End Function
        Public Property Left As Single
            Get
                Return Get_(Left_)
            End Get
            Set(value As Single)
                Left_ = Set_(value)
            End Set
        End Property
        Public Property Right As Single
            Get
                Return Get_(Right_)
            End Get
            Set(value As Single)
                Right_ = Set_(value)
            End Set
        End Property
        Public Property Top As Single
            Get
                Return Get_(Top_)
            End Get
            Set(value As Single)
                Top_ = Set_(value)
            End Set
        End Property
        Public Property Bottom As Single
            Get
                Return Get_(Bottom_)
            End Get
            Set(value As Single)
                Bottom_ = Set_(value)
            End Set
        End Property
    End Class

    Public Class Section
        Friend ReadOnly mDoc As Document
        Friend mFooter As SubDocument
        Public ReadOnly Property Page As SectionPage
        Public ReadOnly Property Margins As SectionMargins
        Public Property DifferentFirstPage As Boolean

        Friend Sub New(doc As Document)
            mDoc = doc
            Page = New SectionPage(Me)
            Margins = New SectionMargins(Me)
            mFooter = New SubDocument(New DocModel(), doc)
        End Sub

        Friend ReadOnly Property PointsPerUnit As Single
            Get
                Return UnitPoints(mDoc.Unit)
            End Get
        End Property

        Friend Sub Changed()
            mDoc.Changed()
        End Sub

        Public Function BeginUpdateFooter() As SubDocument
            ' This returns the section's footer object itself, not a separate copy. Edits made to
            ' it show up even before EndUpdateFooter is called.
            Return mFooter
        End Function

        Public Sub EndUpdateFooter(footer As SubDocument)
            mFooter = footer
            Changed()
        End Sub

        Public Sub LinkFooterToPrevious()
            Dim i As Integer = mDoc.Sections.IndexOf(Me)
            If i > 0 Then mFooter = mDoc.Sections(i - 1).mFooter : Changed()
        End Sub
    End Class

    Public Class SectionCollection
        Inherits Collection(Of Section)
    End Class

    ''' <summary>The main body of a rich-text document with its sections and unit.</summary>
    Public Class Document
        Inherits SubDocument
        Friend Event ModelChanged As EventHandler
        Public ReadOnly Property Sections As New SectionCollection
        Public Property Unit As DocumentUnit = DocumentUnit.Document

        Friend Sub New()
            MyBase.New(New DocModel(), Nothing)
            Sections.Add(New Section(Me))
        End Sub

        Friend Version As Integer
        Friend LayoutCache As List(Of LaidPage)
        Friend LayoutVersion As Integer = -1

        Friend Overrides Sub Changed()
            Version += 1
            RaiseEvent ModelChanged(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Puts a new model in place and keeps the page settings.</summary>
        Friend Sub SetModel(model As DocModel)
            mModel = model
            Sections.Clear()
            Sections.Add(New Section(Me))
            Changed()
        End Sub
    End Class

    Friend Module modUnits
        Friend Function UnitPoints(unit As DocumentUnit) As Single
            Select Case unit
                Case DocumentUnit.Inch : Return 72
                Case DocumentUnit.Millimeter : Return 72 / 25.4F
                Case DocumentUnit.Centimeter : Return 72 / 2.54F
                Case DocumentUnit.Point : Return 1
                Case Else : Return 72 / 300.0F
            End Select
        End Function
    End Module

End Namespace

Namespace DevExpress.XtraRichEdit.API.Layout

    Public Class FixedRange
        Public ReadOnly Property Start As Integer
        Public ReadOnly Property Length As Integer
        Friend Sub New(iStart As Integer, iLength As Integer)
            Start = iStart : Length = iLength
        End Sub
    End Class

    Public Class LayoutPageArea
        Public ReadOnly Property Range As FixedRange
        Friend Sub New(range As FixedRange)
            Me.Range = range
        End Sub
    End Class

    Public Class LayoutPageAreaCollection
        Inherits ReadOnlyCollection(Of LayoutPageArea)
        Friend Sub New(list As IList(Of LayoutPageArea))
            MyBase.New(list)
        End Sub
    End Class

    Public Class LayoutPage
        Public ReadOnly Property PageAreas As LayoutPageAreaCollection
        Friend Sub New(iStart As Integer, iLength As Integer)
            PageAreas = New LayoutPageAreaCollection(New List(Of LayoutPageArea) From {New LayoutPageArea(New FixedRange(iStart, iLength))})
        End Sub
    End Class

    ''' <summary>The pages of a document as they are laid out for print.</summary>
    Public Class DocumentLayout
        Private ReadOnly mDoc As DevExpress.XtraRichEdit.API.Native.Document
        Friend Sub New(doc As DevExpress.XtraRichEdit.API.Native.Document)
            mDoc = doc
        End Sub

        ''' <summary>The page at iIndex, or Nothing past the last page.</summary>
        Public Function GetPage(iIndex As Integer) As LayoutPage
            ' In this stub each call lays out the whole document again through PageBuilder.Build.
            ' Each page has exactly one page area, which spans that page's whole text range.
            Dim pages As List(Of LaidPage) = PageBuilder.Build(mDoc)
            If iIndex < 0 OrElse iIndex >= pages.Count Then Return Nothing
            Return New LayoutPage(pages(iIndex).Start, pages(iIndex).Length)
        End Function
    End Class

End Namespace
