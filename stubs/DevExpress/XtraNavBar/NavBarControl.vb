' Stand-in for DevExpress (XtraNavBar): a navigation bar of groups, each with a caption that expands
' or collapses it and the links of its items; a click on a link raises LinkClicked.
Imports System.Collections.ObjectModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraNavBar

    Public Enum NavBarHitTest
        None
        GroupCaption
        Link
        GroupClient
    End Enum

    Public Delegate Sub NavBarLinkEventHandler(sender As Object, e As NavBarLinkEventArgs)

    Public Class NavBarLinkEventArgs
        Inherits EventArgs
        Public Sub New(link As NavBarItemLink)
            Me.Link = link
        End Sub
        Public ReadOnly Property Link As NavBarItemLink
    End Class

    Public Class NavBarHitInfo
        Public Property HitTest As NavBarHitTest
        Public Property Group As NavBarGroup
        Public Property Link As NavBarItemLink
    End Class

    Public Class NavBarItem
        Public Sub New()
        End Sub
        Public Sub New(caption As String)
            Me.Caption = caption
        End Sub
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property SmallImageIndex As Integer = -1
        Public Property Tag As Object
    End Class

    Public Class NavBarItemLink
        Friend mBounds As Rectangle
        Friend Sub New(item As NavBarItem, group As NavBarGroup)
            Me.Item = item
            Me.Group = group
        End Sub
        Public ReadOnly Property Item As NavBarItem
        Public ReadOnly Property Group As NavBarGroup
        ''' <summary>Clicks the link as a user does.</summary>
        Public Sub PerformClick()
            Group.mOwner?.OnLinkClicked(Me)
        End Sub
    End Class

    Public Class NavBarItemLinkCollection
        Inherits Collection(Of NavBarItemLink)
        Private ReadOnly mGroup As NavBarGroup
        Friend Sub New(group As NavBarGroup)
            mGroup = group
        End Sub
        Public Overloads Function Add(item As NavBarItem) As NavBarItemLink
            Dim link As New NavBarItemLink(item, mGroup)
            MyBase.Add(link)
            If mGroup.mOwner IsNot Nothing Then
                If Not mGroup.mOwner.Items.Contains(item) Then mGroup.mOwner.Items.Add(item)
                mGroup.mOwner.Invalidate()
            End If
            Return link
        End Function
    End Class

    Public Class NavBarGroupImageOptions
        Public Property LargeImageIndex As Integer = -1
    End Class

    Public Class NavBarGroup
        Friend mOwner As NavBarControl
        Friend mBounds As Rectangle
        Private mExpanded As Boolean
        Private mVisible As Boolean = True

        Public Sub New()
            ItemLinks = New NavBarItemLinkCollection(Me)
        End Sub
        Public ReadOnly Property ItemLinks As NavBarItemLinkCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New NavBarGroupImageOptions
        Public Property Caption As String = ""
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property LargeImageIndex As Integer
            Get
                Return ImageOptions.LargeImageIndex
            End Get
            Set(value As Integer)
                ImageOptions.LargeImageIndex = value
            End Set
        End Property
        Public Property Expanded As Boolean
            Get
                Return mExpanded
            End Get
            Set(value As Boolean)
                mExpanded = value
                mOwner?.Invalidate()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                mOwner?.Invalidate()
            End Set
        End Property
    End Class

    Public Class NavBarGroupCollection
        Inherits Collection(Of NavBarGroup)
        Private ReadOnly mOwner As NavBarControl
        Friend Sub New(owner As NavBarControl)
            mOwner = owner
        End Sub
        Public Sub AddRange(groups As NavBarGroup())
            For Each g As NavBarGroup In groups
                Add(g)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As NavBarGroup)
            MyBase.InsertItem(index, item)
            item.mOwner = mOwner
            mOwner.Invalidate()
        End Sub
    End Class

    ''' <summary>The items of a nav bar; clearing them takes their links out of every group.</summary>
    Public Class NavBarItemCollection
        Inherits Collection(Of NavBarItem)
        Private ReadOnly mOwner As NavBarControl
        Friend Sub New(owner As NavBarControl)
            mOwner = owner
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            For Each g As NavBarGroup In mOwner.Groups
                g.ItemLinks.Clear()
            Next
            mOwner.Invalidate()
        End Sub
    End Class

    Public Class NavBarAppearances
        Public ReadOnly Property Background As New AppearanceObject
        Public ReadOnly Property GroupHeader As New AppearanceObject
        Public ReadOnly Property Item As New AppearanceObject
        Public ReadOnly Property ItemActive As New AppearanceObject
        Public ReadOnly Property ItemHotTracked As New AppearanceObject
        Public ReadOnly Property ItemPressed As New AppearanceObject
    End Class

    Public Class OptionsNavPane
        Public Property ExpandedWidth As Integer
    End Class

    Public Class NavBarControl
        Inherits ScrollableControl
        Implements System.ComponentModel.ISupportInitialize
        Private mUpdate As Integer

        Public Sub New()
            Groups = New NavBarGroupCollection(Me)
            Items = New NavBarItemCollection(Me)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            DoubleBuffered = True
            AutoScroll = True
        End Sub

        Public Event LinkClicked As NavBarLinkEventHandler

        Public ReadOnly Property Groups As NavBarGroupCollection
        Public ReadOnly Property Items As NavBarItemCollection
        Public ReadOnly Property Appearance As New NavBarAppearances
        Public ReadOnly Property OptionsNavPane As New OptionsNavPane
        Public Property ActiveGroup As NavBarGroup
        Public Property LargeImages As Object
        Public Property SmallImages As Object
        Public Property StoreDefaultPaintStyleName As Boolean

        Public Sub BeginUpdate()
            mUpdate += 1
        End Sub
        Public Sub EndUpdate()
            mUpdate -= 1
            If mUpdate <= 0 Then Invalidate()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Friend Sub OnLinkClicked(link As NavBarItemLink)
            RaiseEvent LinkClicked(Me, New NavBarLinkEventArgs(link))
        End Sub

        Private Function FontOf(a As AppearanceObject) As Font
            Return If(a.Options.UseFont, a.Font, Font)
        End Function

        ''' <summary>Lays out the visible groups (caption, then the links of an expanded group).</summary>
        Private Sub Arrange(g As Graphics)
            Dim y As Integer = AutoScrollPosition.Y
            Dim w As Integer = ClientSize.Width
            For Each grp As NavBarGroup In Groups
                If Not grp.Visible Then Continue For
                Dim h As Integer = CInt(FontOf(If(grp.Appearance.Options.UseFont, grp.Appearance, Appearance.GroupHeader)).GetHeight(g)) + 10
                grp.mBounds = New Rectangle(0, y, w, h)
                y += h
                For Each link As NavBarItemLink In grp.ItemLinks
                    If grp.Expanded Then
                        Dim hl As Integer = CInt(FontOf(Appearance.Item).GetHeight(g)) + 6
                        link.mBounds = New Rectangle(12, y, w - 12, hl)
                        y += hl
                    Else
                        link.mBounds = Rectangle.Empty
                    End If
                Next
            Next
            AutoScrollMinSize = New Size(0, y - AutoScrollPosition.Y)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If mUpdate > 0 Then Exit Sub
            Arrange(e.Graphics)
            For Each grp As NavBarGroup In Groups
                If Not grp.Visible Then Continue For
                e.Graphics.FillRectangle(SystemBrushes.Control, grp.mBounds)
                e.Graphics.DrawRectangle(SystemPens.ControlDark, grp.mBounds.X, grp.mBounds.Y, grp.mBounds.Width - 1, grp.mBounds.Height - 1)
                ' This stub draws group captions in ControlText and link captions in MediumBlue,
                ' ignoring the Appearance fore colors. It also draws no image from LargeImages or
                ' SmallImages, whatever the image indexes. DevExpress paints the groups and links
                ' with those appearance colors and with the images at those indexes.
                TextRenderer.DrawText(e.Graphics, If(grp.Expanded, "▾ ", "▸ ") & grp.Caption, FontOf(If(grp.Appearance.Options.UseFont, grp.Appearance, Appearance.GroupHeader)), grp.mBounds, SystemColors.ControlText, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                For Each link As NavBarItemLink In grp.ItemLinks
                    If Not link.mBounds.IsEmpty Then TextRenderer.DrawText(e.Graphics, link.Item.Caption, FontOf(Appearance.Item), link.mBounds, Color.MediumBlue, TextFormatFlags.VerticalCenter Or TextFormatFlags.Left)
                Next
            Next
        End Sub

        Public Function CalcHitInfo(pt As Point) As NavBarHitInfo
            Dim info As New NavBarHitInfo
            Using g As Graphics = CreateGraphics()
                Arrange(g)
            End Using
            For Each grp As NavBarGroup In Groups
                If Not grp.Visible Then Continue For
                If grp.mBounds.Contains(pt) Then Return New NavBarHitInfo With {.HitTest = NavBarHitTest.GroupCaption, .Group = grp}
                For Each link As NavBarItemLink In grp.ItemLinks
                    If link.mBounds.Contains(pt) Then Return New NavBarHitInfo With {.HitTest = NavBarHitTest.Link, .Group = grp, .Link = link}
                Next
            Next
            Return info
        End Function

        ' As the mouse comes up, after the Click that the form may handle.
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            Dim info As NavBarHitInfo = CalcHitInfo(e.Location)
            If info.HitTest = NavBarHitTest.GroupCaption Then
                info.Group.Expanded = Not info.Group.Expanded
                ActiveGroup = info.Group
            ElseIf info.HitTest = NavBarHitTest.Link Then
                OnLinkClicked(info.Link)
            End If
            MyBase.OnMouseUp(e)
        End Sub
    End Class

End Namespace
