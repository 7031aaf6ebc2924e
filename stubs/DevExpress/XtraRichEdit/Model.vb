' Stand-in for DevExpress: the rich-text document model behind RichEditControl and
' RichEditDocumentServer (DevExpress.XtraRichEdit.Model). A document is a list of runs of
' characters sharing one format; ChrW(13) ends a paragraph, ChrW(12) breaks the page, and a run
' may hold a picture (one character) or a field (its result text).
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.XtraRichEdit.Model

    Friend Class TextRun
        Friend Text As String = ""
        Friend Bold As Boolean
        Friend Italic As Boolean
        Friend Underline As Boolean
        Friend FontName As String = "Verdana"
        Friend FontSize As Single = 10
        Friend ForeColor As Color = Color.Black
        Friend Align As ParagraphAlignment = ParagraphAlignment.Left
        Friend Picture As Image
        Friend FieldCode As String

        Friend Function Clone(Optional sText As String = Nothing) As TextRun
            Dim r As TextRun = DirectCast(MemberwiseClone(), TextRun)
            If sText IsNot Nothing Then r.Text = sText
            Return r
        End Function

        Friend Function GetFont(Optional sngScale As Single = 1) As Font
            Dim st As FontStyle = FontStyle.Regular
            If Bold Then st = st Or FontStyle.Bold
            If Italic Then st = st Or FontStyle.Italic
            If Underline Then st = st Or FontStyle.Underline
            ' Sized in the layout's unit, the point (the pages are drawn scaled to points).
            Return New Font(FontName, Math.Max(1, FontSize * sngScale), st, GraphicsUnit.Pixel)
        End Function
    End Class

    ''' <summary>A picture placed at an offset from the page's top left corner (a footer logo).</summary>
    Friend Class FloatingPicture
        Friend Picture As Image
        Friend Offset As PointF     ' points
    End Class

    Friend Class DocModel
        Friend Runs As New List(Of TextRun)
        Friend Pictures As New List(Of FloatingPicture)

        Friend ReadOnly Property Length As Integer
            Get
                Dim n As Integer = 0
                For Each r As TextRun In Runs : n += r.Text.Length : Next
                Return n
            End Get
        End Property

        Friend ReadOnly Property Text As String
            Get
                Dim sb As New System.Text.StringBuilder()
                For Each r As TextRun In Runs : sb.Append(r.Text) : Next
                Return sb.ToString()
            End Get
        End Property

        Friend Sub Clear()
            Runs.Clear()
            Pictures.Clear()
        End Sub

        ''' <summary>Makes a run start at iPos and returns its index (Runs.Count at the end).</summary>
        Friend Function SplitAt(iPos As Integer) As Integer
            Dim n As Integer = 0
            For i As Integer = 0 To Runs.Count - 1
                Dim r As TextRun = Runs(i)
                If iPos = n Then Return i
                If iPos < n + r.Text.Length Then
                    Dim k As Integer = iPos - n
                    Runs.Insert(i + 1, r.Clone(r.Text.Substring(k)))
                    r.Text = r.Text.Substring(0, k)
                    Return i + 1
                End If
                n += r.Text.Length
            Next
            Return Runs.Count
        End Function

        ''' <summary>The runs covering iStart to iStart + iLength, split at both ends.</summary>
        Friend Function RunsIn(iStart As Integer, iLength As Integer) As List(Of TextRun)
            Dim iFirst As Integer = SplitAt(Math.Max(0, iStart))
            Dim iEnd As Integer = SplitAt(Math.Max(0, Math.Min(Length, iStart + iLength)))
            Return Runs.GetRange(iFirst, iEnd - iFirst)
        End Function

        Friend Function GetText(iStart As Integer, iLength As Integer) As String
            Dim s As String = Text
            iStart = Math.Max(0, Math.Min(iStart, s.Length))
            iLength = Math.Max(0, Math.Min(iLength, s.Length - iStart))
            Return s.Substring(iStart, iLength).Replace(vbCr, vbCrLf)
        End Function

        Friend Sub Delete(iStart As Integer, iLength As Integer)
            For Each r As TextRun In RunsIn(iStart, iLength)
                Runs.Remove(r)
            Next
        End Sub

        ''' <summary>Inserts a run at iPos, taking the format of the run before it when none given.</summary>
        Friend Function Insert(iPos As Integer, sText As String, Optional rFormat As TextRun = Nothing) As TextRun
            Dim i As Integer = SplitAt(iPos)
            If rFormat Is Nothing Then
                rFormat = If(i > 0, Runs(i - 1), If(i < Runs.Count, Runs(i), New TextRun()))
            End If
            Dim r As TextRun = rFormat.Clone(sText)
            r.Picture = Nothing : r.FieldCode = Nothing
            Runs.Insert(i, r)
            Return r
        End Function

        Friend Sub Append(r As TextRun)
            Runs.Add(r)
        End Sub

        ''' <summary>The paragraphs as lists of runs, without their closing marks.</summary>
        Friend Function Paragraphs() As List(Of List(Of TextRun))
            Dim list As New List(Of List(Of TextRun))
            Dim cur As New List(Of TextRun)
            For Each r As TextRun In Runs
                Dim s As String = r.Text
                Dim k As Integer = s.IndexOf(vbCr)
                Do While k >= 0
                    If k > 0 Then cur.Add(r.Clone(s.Substring(0, k)))
                    If cur.Count = 0 Then cur.Add(r.Clone(""))
                    list.Add(cur)
                    cur = New List(Of TextRun)
                    s = s.Substring(k + 1)
                    k = s.IndexOf(vbCr)
                Loop
                If s.Length > 0 OrElse r.Picture IsNot Nothing Then cur.Add(r.Clone(s))
            Next
            If cur.Count > 0 Then list.Add(cur)
            Return list
        End Function

        Friend Function CloneModel() As DocModel
            Dim m As New DocModel()
            For Each r As TextRun In Runs : m.Runs.Add(r.Clone()) : Next
            m.Pictures.AddRange(Pictures)
            Return m
        End Function
    End Class

End Namespace
