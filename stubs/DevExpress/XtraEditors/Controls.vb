' Stand-in for DevExpress (DevExpress.XtraEditors.Controls and the editors' enums): editor buttons,
' image combo items and the styles that the designers set.
Namespace DevExpress.XtraEditors

    Public Enum ImageLocation
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum

End Namespace

Namespace DevExpress.XtraEditors.Controls

    Public Enum ButtonPredefines
        Glyph = -5
        [Default] = 0
        Ellipsis
        Delete
        Close
        Right
        Left
        Up
        Down
        OK
        Plus
        Minus
        Redo
        Undo
        Combo
        SpinUp
        SpinDown
        SpinLeft
        SpinRight
        Search
        Clear
        Separator
    End Enum

    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum

    Public Enum CheckStyles
        Standard
        Radio
        UserDefined
        [Default]
        UndefinedStyle
    End Enum

    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Public Enum SpinStyles
        Vertical
        Horizontal
    End Enum

    Public Class EditorButton
        Public Property Kind As ButtonPredefines
        Public Sub New()
        End Sub
        Public Sub New(eKind As ButtonPredefines)
            Kind = eKind
        End Sub
    End Class

    Public Class EditorButtonCollection
        Inherits List(Of EditorButton)
    End Class

    ' An item of an image combo box: the text it shows, the value it stands for, and its image index.
    Public Class ImageComboBoxItem
        Public Property Description As String = ""
        Public Property Value As Object
        Public Property ImageIndex As Integer = -1
        Public Sub New()
        End Sub
        Public Sub New(sDescription As String, oValue As Object, iImageIndex As Integer)
            Description = sDescription : Value = oValue : ImageIndex = iImageIndex
        End Sub
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    ' The items of a combo box editor; once the editor is shown they live in its list.
    Public Class ComboBoxItemCollection
        Implements IList
        Private lstItems As IList = New ArrayList

        ' Moves the items into lst (the list of the control that shows them) and keeps them there.
        Friend Sub Attach(lst As IList)
            For Each o As Object In lstItems
                lst.Add(o)
            Next
            lstItems = lst
        End Sub

        Public Sub AddRange(aItems As IEnumerable)
            For Each o As Object In aItems
                lstItems.Add(o)
            Next
        End Sub

        Default Public Property Item(index As Integer) As Object Implements IList.Item
            Get
                Return lstItems(index)
            End Get
            Set(value As Object)
                lstItems(index) = value
            End Set
        End Property
        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return lstItems.Count
            End Get
        End Property
        Public ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return False
            End Get
        End Property
        Public ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property
        Public ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property
        Public Function Add(value As Object) As Integer Implements IList.Add
            Return lstItems.Add(value)
        End Function
        Public Sub Clear() Implements IList.Clear
            lstItems.Clear()
        End Sub
        Public Function Contains(value As Object) As Boolean Implements IList.Contains
            Return lstItems.Contains(value)
        End Function
        Public Function IndexOf(value As Object) As Integer Implements IList.IndexOf
            Return lstItems.IndexOf(value)
        End Function
        Public Sub Insert(index As Integer, value As Object) Implements IList.Insert
            lstItems.Insert(index, value)
        End Sub
        Public Sub Remove(value As Object) Implements IList.Remove
            lstItems.Remove(value)
        End Sub
        Public Sub RemoveAt(index As Integer) Implements IList.RemoveAt
            lstItems.RemoveAt(index)
        End Sub
        Public Sub CopyTo(array As Array, index As Integer) Implements ICollection.CopyTo
            lstItems.CopyTo(array, index)
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return lstItems.GetEnumerator()
        End Function
    End Class

End Namespace
