' Stand-in for DevExpress (DevExpress.XtraEditors): list boxes, plain and with an image beside each item.
Imports System.ComponentModel
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils

Namespace DevExpress.XtraEditors

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel(Me)
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Sub New()
            IntegralHeight = False
            Appearance.Attach(Me)
        End Sub
        ''' <summary>
        ''' Setting Descending sorts the items in ascending order in this stub, because the setter
        ''' only turns Sorted on, and the getter then returns Ascending. DevExpress sorts the items
        ''' in descending order for Descending.
        ''' </summary>
        Public Property SortOrder As SortOrder
            Get
                Return If(Sorted, SortOrder.Ascending, SortOrder.None)
            End Get
            Set(value As SortOrder)
                Sorted = (value <> SortOrder.None)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Namespace Controls
        ' An item of an image list box: its value (shown as its text) and
        ' the index of its image in the list box's ImageList.
        Public Class ImageListBoxItem
            Public Property Value As Object
            Public Property ImageIndex As Integer = -1
            Public Sub New(oValue As Object, Optional iImageIndex As Integer = -1)
                Value = oValue : ImageIndex = iImageIndex
            End Sub
            Public Overrides Function ToString() As String
                Return If(Value Is Nothing, "", Value.ToString())
            End Function
        End Class
    End Namespace

    Public Class ImageListBoxItemCollection
        Implements IEnumerable
        Private ReadOnly colItems As ListBox.ObjectCollection
        Friend Sub New(col As ListBox.ObjectCollection)
            colItems = col
        End Sub
        Public Function Add(oValue As Object, Optional iImageIndex As Integer = -1) As Integer
            Return colItems.Add(If(TypeOf oValue Is Controls.ImageListBoxItem, oValue, New Controls.ImageListBoxItem(oValue, iImageIndex)))
        End Function
        Public Sub AddRange(items() As Controls.ImageListBoxItem)
            colItems.AddRange(items)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Controls.ImageListBoxItem
            Get
                Return DirectCast(colItems(index), Controls.ImageListBoxItem)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return colItems.Count
            End Get
        End Property
        Public Function IndexOf(oValue As Object) As Integer
            For i As Integer = 0 To colItems.Count - 1
                If colItems(i) Is oValue OrElse Object.Equals(Item(i).Value, oValue) Then Return i
            Next
            Return -1
        End Function
        Public Sub Clear()
            colItems.Clear()
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return colItems.GetEnumerator()
        End Function
    End Class

    ' A list box that draws each item's image from ImageList before its text. SelectedItem and
    ' SelectedValue give the chosen item's value, and setting either chooses the item of that value.
    Public Class ImageListBoxControl
        Inherits ListBoxControl
        Private oImages As Object
        Public Shadows ReadOnly Property Items As ImageListBoxItemCollection
        Public ReadOnly Property AppearanceSelected As New AppearanceObject
        Public ReadOnly Property AppearanceHighlight As New AppearanceObject

        Public Sub New()
            Items = New ImageListBoxItemCollection(MyBase.Items)
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub

        Public Property ImageList As Object
            Get
                Return oImages
            End Get
            Set(value As Object)
                oImages = value
                Dim lst As ImageList = If(TypeOf value Is ImageCollection, DirectCast(value, ImageCollection).List, TryCast(value, ImageList))
                If lst IsNot Nothing Then ItemHeight = Math.Max(Font.Height + 2, lst.ImageSize.Height + 2)
                Invalidate()
            End Set
        End Property

        Public Shadows Property SelectedItem As Object
            Get
                Return If(SelectedIndex < 0, Nothing, Items(SelectedIndex).Value)
            End Get
            Set(value As Object)
                SelectedIndex = Items.IndexOf(value)
            End Set
        End Property

        Public Shadows Property SelectedValue As Object
            Get
                Return SelectedItem
            End Get
            Set(value As Object)
                SelectedItem = value
            End Set
        End Property

        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            Dim bSelected As Boolean = (e.State And DrawItemState.Selected) = DrawItemState.Selected
            Dim clrBack As Color = AppearanceSelected.BackColor
            If bSelected AndAlso Not clrBack.IsEmpty AndAlso clrBack.A = 255 Then
                e = New DrawItemEventArgs(e.Graphics, e.Font, e.Bounds, e.Index, e.State, If(AppearanceSelected.ForeColor.IsEmpty, e.ForeColor, AppearanceSelected.ForeColor), clrBack)
            End If
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                DrawImageItem(e, oImages, Items(e.Index).ImageIndex, Items(e.Index).ToString())
            End If
            e.DrawFocusRectangle()
        End Sub
    End Class

    Friend Module modImageItems
        ' Draws an item of a list: the image of that index in oImages (an ImageList or ImageCollection),
        ' then its text.
        Friend Sub DrawImageItem(e As DrawItemEventArgs, oImages As Object, iImageIndex As Integer, sText As String)
            Dim colImages As ImageList.ImageCollection = Nothing
            If TypeOf oImages Is ImageList Then colImages = DirectCast(oImages, ImageList).Images
            If TypeOf oImages Is ImageCollection Then colImages = DirectCast(oImages, ImageCollection).List.Images
            Dim iLeft As Integer = e.Bounds.Left + 2
            If colImages IsNot Nothing AndAlso iImageIndex >= 0 AndAlso iImageIndex < colImages.Count Then
                Dim img As Image = colImages(iImageIndex)
                e.Graphics.DrawImage(img, iLeft, e.Bounds.Top + (e.Bounds.Height - img.Height) \ 2, img.Width, img.Height)
                iLeft += img.Width + 4
            End If
            TextRenderer.DrawText(e.Graphics, sText, e.Font, New Rectangle(iLeft, e.Bounds.Top, e.Bounds.Right - iLeft, e.Bounds.Height), e.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
        End Sub
    End Module

End Namespace
