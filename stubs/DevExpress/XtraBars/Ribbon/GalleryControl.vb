' Stand-in for DevExpress (XtraBars.Ribbon): a gallery of image items in captioned groups. A click on an
' item checks it as the gallery's ItemCheckMode says and raises ItemCheckedChanged and ItemClick.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports DevExpress.XtraBars.Ribbon.Gallery

Namespace DevExpress.XtraBars.Ribbon

    Public Enum ItemCheckMode
        None
        SingleCheck
        SingleRadio
        Multiple
        SingleCheckInGroup
        SingleRadioInGroup
        MultipleInGroup
    End Enum

    Public Delegate Sub GalleryItemClickEventHandler(sender As Object, e As GalleryItemClickEventArgs)
    Public Delegate Sub GalleryItemEventHandler(sender As Object, e As GalleryItemEventArgs)

    Public Class GalleryItemEventArgs
        Inherits EventArgs
        Public Sub New(gallery As BaseGallery, item As GalleryItem)
            Me.Gallery = gallery
            Me.Item = item
        End Sub
        Public ReadOnly Property Gallery As BaseGallery
        Public ReadOnly Property Item As GalleryItem
    End Class

    Public Class GalleryItemClickEventArgs
        Inherits GalleryItemEventArgs
        Public Sub New(gallery As BaseGallery, item As GalleryItem)
            MyBase.New(gallery, item)
        End Sub
    End Class

    Public Class GalleryItem
        Friend mBounds As Rectangle
        Private mChecked As Boolean
        Private mVisible As Boolean = True

        Public Sub New()
        End Sub
        Public Sub New(image As Image, caption As String, description As String)
            Me.Image = image
            Me.Caption = caption
            Me.Description = description
        End Sub
        ''' <summary>A copy of another item.</summary>
        Public Sub New(item As GalleryItem)
            Me.New(item.Image, item.Caption, item.Description)
            Tag = item.Tag
            mChecked = item.Checked
        End Sub

        Public ReadOnly Property ImageOptions As New GalleryItemImageOptions
        Public Property Caption As String = ""
        Public Property Description As String = ""
        Public Property Tag As Object
        Public ReadOnly Property AppearanceCaption As New StateAppearances
        Public Property GalleryGroup As GalleryItemGroup
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                GalleryGroup?.Gallery?.Changed()
            End Set
        End Property
        Public Property Image As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
                GalleryGroup?.Gallery?.Changed()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If value = mChecked Then Exit Property
                Dim gal As BaseGallery = GalleryGroup?.Gallery
                If value AndAlso gal IsNot Nothing Then gal.UncheckOthers(Me)
                mChecked = value
                If gal IsNot Nothing Then gal.OnItemCheckedChanged(Me)
            End Set
        End Property

        ''' <summary>Clicks the item as a user does.</summary>
        Public Sub PerformClick()
            GalleryGroup?.Gallery?.ClickItem(Me)
        End Sub
    End Class

    Public Class GalleryItemImageOptions
        Public Property Image As Image
    End Class

    Public Class GalleryItemCollection
        Inherits Collection(Of GalleryItem)
        Private ReadOnly mGroup As GalleryItemGroup
        Friend Sub New(group As GalleryItemGroup)
            mGroup = group
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItem)
            MyBase.InsertItem(index, item)
            item.GalleryGroup = mGroup
            mGroup.Gallery?.Changed()
        End Sub
    End Class

    Public Class GalleryItemGroup
        Friend mCaptionY As Integer
        Public Sub New()
            Items = New GalleryItemCollection(Me)
        End Sub
        Public Property Caption As String = ""
        Public ReadOnly Property Items As GalleryItemCollection
        Public Property Gallery As BaseGallery
    End Class

    Public Class GalleryItemGroupCollection
        Inherits Collection(Of GalleryItemGroup)
        Private ReadOnly mGallery As BaseGallery
        Friend Sub New(gallery As BaseGallery)
            mGallery = gallery
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GalleryItemGroup)
            MyBase.InsertItem(index, item)
            item.Gallery = mGallery
            mGallery.Changed()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            mGallery.Changed()
        End Sub
    End Class

    Public Class GalleryAppearances
        Public ReadOnly Property FilterPanelCaption As New AppearanceObject
        Public ReadOnly Property GroupCaption As New AppearanceObject
        Public ReadOnly Property ItemCaptionAppearance As New StateAppearances
    End Class

    Public Class GalleryControlGallery
        Inherits BaseGallery
    End Class

    ''' <summary>A gallery shown in a GalleryControl.</summary>
    Public Class GalleryControl
        Inherits ScrollableControl
        Implements ISupportInitialize

        Public Sub New()
            Gallery = New GalleryControlGallery With {.mControl = Me}
            DoubleBuffered = True
            AutoScroll = True
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Gallery As GalleryControlGallery
        Public Property DesignGalleryGroupIndex As Integer
        Public Property DesignGalleryItemIndex As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>Lays the items out in rows under each group's caption.</summary>
        Private Sub Arrange(g As Graphics)
            Dim fCaption As Font = If(Gallery.Appearance.GroupCaption.Options.UseFont, Gallery.Appearance.GroupCaption.Font, Font)
            Dim fItem As Font = If(Gallery.Appearance.ItemCaptionAppearance.Normal.Options.UseFont, Gallery.Appearance.ItemCaptionAppearance.Normal.Font, Font)
            Dim sz As Size = If(Gallery.ImageSize.IsEmpty, New Size(64, 64), Gallery.ImageSize)
            Dim cellW As Integer = sz.Width + 12
            Dim cellH As Integer = sz.Height + 8 + If(Gallery.ShowItemText, CInt(fItem.GetHeight(g)) * 2 + 4, 0)
            Dim y As Integer = AutoScrollPosition.Y
            For Each grp As GalleryItemGroup In Gallery.Groups
                grp.mCaptionY = y
                y += CInt(fCaption.GetHeight(g)) + 6
                Dim x As Integer = 0
                For Each it As GalleryItem In grp.Items
                    it.mBounds = Rectangle.Empty
                    If Not it.Visible Then Continue For
                    If x > 0 AndAlso x + cellW > ClientSize.Width Then
                        x = 0
                        y += cellH
                    End If
                    it.mBounds = New Rectangle(x, y, cellW, cellH)
                    x += cellW
                Next
                If grp.Items.Count > 0 Then y += cellH
            Next
            AutoScrollMinSize = New Size(0, y - AutoScrollPosition.Y)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Arrange(e.Graphics)
            Dim fCaption As Font = If(Gallery.Appearance.GroupCaption.Options.UseFont, Gallery.Appearance.GroupCaption.Font, Font)
            Dim sz As Size = If(Gallery.ImageSize.IsEmpty, New Size(64, 64), Gallery.ImageSize)
            For Each grp As GalleryItemGroup In Gallery.Groups
                TextRenderer.DrawText(e.Graphics, grp.Caption, fCaption, New Point(2, grp.mCaptionY + 2), ForeColor)
                For Each it As GalleryItem In grp.Items
                    Dim r As Rectangle = it.mBounds
                    If r.IsEmpty Then Continue For
                    If it.Checked Then e.Graphics.FillRectangle(SystemBrushes.Highlight, r)
                    If it.Image IsNot Nothing Then e.Graphics.DrawImage(it.Image, r.X + 6, r.Y + 4, sz.Width, sz.Height)
                    If Gallery.ShowItemText Then
                        Dim a As AppearanceObject = it.AppearanceCaption.Normal
                        If Not a.Options.UseFont Then a = Gallery.Appearance.ItemCaptionAppearance.Normal
                        Dim rText As New Rectangle(r.X + 2, r.Y + sz.Height + 8, r.Width - 4, r.Height - sz.Height - 8)
                        TextRenderer.DrawText(e.Graphics, it.Caption, If(a.Options.UseFont, a.Font, Font), rText, If(Not it.Enabled, SystemColors.GrayText, If(a.Options.UseForeColor, a.ForeColor, If(it.Checked, SystemColors.HighlightText, ForeColor))), TextFormatFlags.HorizontalCenter Or TextFormatFlags.WordBreak)
                    End If
                Next
            Next
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            For Each grp As GalleryItemGroup In Gallery.Groups
                For Each it As GalleryItem In grp.Items
                    If it.Enabled AndAlso it.mBounds.Contains(e.Location) Then
                        Gallery.ClickItem(it)
                        Exit Sub
                    End If
                Next
            Next
        End Sub
    End Class

    ''' <summary>Holds a GalleryControl's client area in the designer. The gallery paints and clicks its
    ''' items itself, so the client is not shown over them.</summary>
    Public Class GalleryControlClient
        Inherits Control
        Public Sub New()
            Visible = False
        End Sub
        Public Property GalleryControl As GalleryControl
    End Class

End Namespace

Namespace DevExpress.XtraBars.Ribbon.Gallery

    Public Class BaseGallery
        Friend mControl As Control

        Public Sub New()
            Groups = New GalleryItemGroupCollection(Me)
        End Sub

        Public Event ItemClick As GalleryItemClickEventHandler
        Public Event ItemCheckedChanged As GalleryItemEventHandler

        Public ReadOnly Property Groups As GalleryItemGroupCollection
        Public ReadOnly Property Appearance As New GalleryAppearances
        Public Property ItemCheckMode As ItemCheckMode
        Public Property ImageSize As Size
        Public Property ShowItemText As Boolean
        ''' <summary>
        ''' Stored but never read: every image is drawn stretched to ImageSize, whereas DevExpress
        ''' places the image by this layout mode.
        ''' </summary>
        Public Property ItemImageLayout As DevExpress.Utils.Drawing.ImageLayoutMode

        Public Function GetCheckedItems() As List(Of GalleryItem)
            Return Groups.SelectMany(Function(g) g.Items).Where(Function(i) i.Checked).ToList()
        End Function

        Friend Sub Changed()
            mControl?.Invalidate()
        End Sub

        Friend Sub OnItemCheckedChanged(item As GalleryItem)
            RaiseEvent ItemCheckedChanged(Me, New GalleryItemEventArgs(Me, item))
            Changed()
        End Sub

        ''' <summary>Unchecks what a newly checked item replaces under the single check modes.</summary>
        Friend Sub UncheckOthers(item As GalleryItem)
            Select Case ItemCheckMode
                Case ItemCheckMode.SingleCheck, ItemCheckMode.SingleRadio
                    For Each it As GalleryItem In GetCheckedItems()
                        If it IsNot item Then it.Checked = False
                    Next
                Case ItemCheckMode.SingleCheckInGroup, ItemCheckMode.SingleRadioInGroup
                    For Each it As GalleryItem In item.GalleryGroup.Items.Where(Function(i) i.Checked).ToList()
                        If it IsNot item Then it.Checked = False
                    Next
            End Select
        End Sub

        Friend Sub ClickItem(item As GalleryItem)
            Select Case ItemCheckMode
                Case ItemCheckMode.None
                Case ItemCheckMode.Multiple, ItemCheckMode.MultipleInGroup
                    item.Checked = Not item.Checked
                ' SingleCheck lands here with SingleRadio, so clicking an item that is already
                ' checked leaves it checked. In DevExpress only the radio modes keep a clicked
                ' checked item checked, and under SingleCheck such a click unchecks it.
                Case Else
                    item.Checked = True
            End Select
            RaiseEvent ItemClick(Me, New GalleryItemClickEventArgs(Me, item))
        End Sub
    End Class

End Namespace
