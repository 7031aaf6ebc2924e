' Stand-in for DevExpress (XtraBars): the bar items. Each link of an item is shown by a
' System.Windows.Forms tool strip item; a click on it raises the item's and the manager's ItemClick.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraBars

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum

    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum

    Public Enum BarButtonStyle
        [Default]
        Check
        DropDown
        CheckDropDown
    End Enum

    Public Enum CheckBoxVisibility
        None
        BeforeText
        AfterText
    End Enum

    Public Enum BarItemCaptionAlignment
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item
            Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    ''' <summary>One place where an item is shown: a bar or a sub menu.</summary>
    Public Class BarItemLink
        Friend mStripItem As ToolStripItem
        Friend Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property Visible As Boolean = True
        Public Property Caption As String = ""
        Public Property Width As Integer
        Public Property PaintStyle As BarItemPaintStyle = BarItemPaintStyle.Standard
    End Class

    Public Class BarItemImageOptions
        Friend mOwner As BarItem
        Private mImage As Image
        ' The image that the links show: none where no pixel of the image is visible (missing art),
        ' so that the caption shows, as it does for an item without a glyph.
        Friend mGlyph As Image
        Public Property Image As Image
            Get
                Return mImage
            End Get
            Set(value As Image)
                mImage = value
                mGlyph = If(HasVisiblePixel(value), value, Nothing)
                If mOwner IsNot Nothing Then mOwner.UpdateLinks()
            End Set
        End Property
        Private Shared Function HasVisiblePixel(img As Image) As Boolean
            Dim bmp As Bitmap = TryCast(img, Bitmap)
            If bmp Is Nothing Then Return img IsNot Nothing
            For x As Integer = 0 To bmp.Width - 1
                For y As Integer = 0 To bmp.Height - 1
                    If bmp.GetPixel(x, y).A > 0 Then Return True
                Next
            Next
            Return False
        End Function
        ''' <summary>
        ''' ImageIndex and LargeImage are stored, but no link shows them in this stub. DevExpress,
        ''' by contrast, draws the image that ImageIndex picks from the manager's Images.
        ''' </summary>
        Public Property ImageIndex As Integer = -1
        Public Property LargeImage As Image
        Public Property Location As Object
    End Class

    Public MustInherit Class BarItem
        Inherits Component

        Friend ReadOnly mLinks As New List(Of BarItemLink)
        Private mCaption As String = ""
        Private mEnabled As Boolean = True
        Private mVisibility As BarItemVisibility = BarItemVisibility.Always
        Private mHint As String = ""

        Public Sub New()
            ImageOptions.mOwner = Me
        End Sub

        Public Event ItemClick As ItemClickEventHandler

        Public Property Manager As BarManager
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property Tag As Object
        Public Property CategoryGuid As Guid
        Public Property ShortcutKeyDisplayString As String = ""
        Public Property Alignment As BarItemLinkAlignment
        Public Property PaintStyle As BarItemPaintStyle
        Public Property Border As Object
        Public Property CaptionAlignment As BarItemCaptionAlignment
        Public Property SuperTip As Object
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New BarItemAppearances

        Public Property Glyph As Image
            Get
                Return ImageOptions.Image
            End Get
            Set(value As Image)
                ImageOptions.Image = value
            End Set
        End Property

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                UpdateLinks()
            End Set
        End Property

        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                UpdateLinks()
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return mVisibility
            End Get
            Set(value As BarItemVisibility)
                mVisibility = value
                UpdateLinks()
            End Set
        End Property

        Public Property Hint As String
            Get
                Return mHint
            End Get
            Set(value As String)
                mHint = If(value, "")
                UpdateLinks()
            End Set
        End Property

        ''' <summary>Clicks the item as a user does (through its first link, if it has one).</summary>
        Public Sub PerformClick()
            ClickLink(If(mLinks.Count > 0, mLinks(0), Nothing))
        End Sub

        Friend Sub ClickLink(link As BarItemLink)
            If Not mEnabled Then Exit Sub
            OnClick(link)
        End Sub

        Protected Overridable Sub OnClick(link As BarItemLink)
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            If Manager IsNot Nothing Then Manager.RaiseItemClick(e)
        End Sub

        ''' <summary>Makes the tool strip item that shows one link of this item.</summary>
        Friend Overridable Function CreateStripItem(link As BarItemLink, bInMenu As Boolean, bStatus As Boolean) As ToolStripItem
            Dim tsi As ToolStripItem
            If bInMenu Then
                tsi = New ToolStripMenuItem()
            Else
                tsi = New ToolStripButton()
            End If
            AddHandler tsi.Click, Sub() ClickLink(link)
            Return tsi
        End Function

        Friend Function LinkCaption(link As BarItemLink) As String
            Return If(link IsNot Nothing AndAlso link.Caption <> "", link.Caption, mCaption)
        End Function

        ''' <summary>Applies the item's state to every tool strip item that shows it.</summary>
        Friend Sub UpdateLinks()
            For Each link As BarItemLink In mLinks
                If link.mStripItem IsNot Nothing Then UpdateStripItem(link, link.mStripItem)
            Next
        End Sub

        Friend Overridable Sub UpdateStripItem(link As BarItemLink, tsi As ToolStripItem)
            tsi.Text = LinkCaption(link)
            tsi.Enabled = mEnabled
            tsi.Visible = link.Visible AndAlso (mVisibility = BarItemVisibility.Always OrElse mVisibility = BarItemVisibility.OnlyInRuntime)
            tsi.ToolTipText = If(mHint <> "", mHint, tsi.Text.Replace("&", ""))
            tsi.Image = ImageOptions.mGlyph
            tsi.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
            ' Only the Normal appearance's font is applied. The hovered, pressed and disabled
            ' appearances have no effect in this stub, unlike DevExpress, which uses them for
            ' those states.
            Dim font As Font = AppearanceFont(ItemAppearance.Normal)
            If font IsNot Nothing Then tsi.Font = font
            If TypeOf tsi Is ToolStripMenuItem Then
                tsi.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
                DirectCast(tsi, ToolStripMenuItem).ShortcutKeyDisplayString = ShortcutKeyDisplayString
            ElseIf tsi.Image Is Nothing Then
                tsi.DisplayStyle = ToolStripItemDisplayStyle.Text
            Else
                Dim style As BarItemPaintStyle = If(link IsNot Nothing AndAlso link.PaintStyle <> BarItemPaintStyle.Standard, link.PaintStyle, PaintStyle)
                ' Both Caption and CaptionInMenu show the glyph alone on a bar here. In
                ' DevExpress, the Caption paint style shows only the text.
                tsi.DisplayStyle = If(style = BarItemPaintStyle.CaptionGlyph, ToolStripItemDisplayStyle.ImageAndText, ToolStripItemDisplayStyle.Image)
            End If
        End Sub

        Friend Function AddLink(info As LinkPersistInfo) As BarItemLink
            Dim link As New BarItemLink(Me) With {.BeginGroup = info.BeginGroup, .Visible = info.Visible, .Caption = info.Caption, .Width = info.Width, .PaintStyle = info.PaintStyle}
            mLinks.Add(link)
            Return link
        End Function
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Private mDown As Boolean

        Public Property ButtonStyle As BarButtonStyle
        Public Property Down As Boolean
            Get
                Return mDown
            End Get
            Set(value As Boolean)
                mDown = value
                UpdateLinks()
            End Set
        End Property

        Protected Overrides Sub OnClick(link As BarItemLink)
            ' Only Check toggles Down here. DevExpress also toggles a CheckDropDown button and
            ' gives the drop-down styles an arrow and menu, which this stub never shows.
            If ButtonStyle = BarButtonStyle.Check Then Down = Not mDown
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub UpdateStripItem(link As BarItemLink, tsi As ToolStripItem)
            MyBase.UpdateStripItem(link, tsi)
            If TypeOf tsi Is ToolStripButton Then DirectCast(tsi, ToolStripButton).Checked = mDown
            If TypeOf tsi Is ToolStripMenuItem Then DirectCast(tsi, ToolStripMenuItem).Checked = mDown
        End Sub
    End Class

    ''' <summary>
    ''' Shown like any other button in this stub, since LargeImage is not used. In DevExpress, a
    ''' large button shows its large image.
    ''' </summary>
    Public Class BarLargeButtonItem
        Inherits BarButtonItem
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private mChecked As Boolean

        Public Event CheckedChanged As ItemClickEventHandler

        Public Property CheckBoxVisibility As CheckBoxVisibility
        Public Property Checked As Boolean
            Get
                Return mChecked
            End Get
            Set(value As Boolean)
                If value = mChecked Then Exit Property
                mChecked = value
                UpdateLinks()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, If(mLinks.Count > 0, mLinks(0), Nothing)))
            End Set
        End Property

        Protected Overrides Sub OnClick(link As BarItemLink)
            Checked = Not mChecked
            MyBase.OnClick(link)
        End Sub

        Friend Overrides Sub UpdateStripItem(link As BarItemLink, tsi As ToolStripItem)
            MyBase.UpdateStripItem(link, tsi)
            If TypeOf tsi Is ToolStripButton Then DirectCast(tsi, ToolStripButton).Checked = mChecked
            If TypeOf tsi Is ToolStripMenuItem Then DirectCast(tsi, ToolStripMenuItem).Checked = mChecked
            If CheckBoxVisibility <> CheckBoxVisibility.None AndAlso tsi.Image Is Nothing Then tsi.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
        End Sub
    End Class

    ''' <summary>A static caption, shown as a label.</summary>
    Public Class BarStaticItem
        Inherits BarItem
        Friend Overrides Function CreateStripItem(link As BarItemLink, bInMenu As Boolean, bStatus As Boolean) As ToolStripItem
            Dim tsi As ToolStripItem = If(bStatus, New ToolStripStatusLabel(), New ToolStripLabel())
            AddHandler tsi.Click, Sub() ClickLink(link)
            Return tsi
        End Function
    End Class

    ''' <summary>A menu that shows the links of its items.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property MenuAppearance As New MenuAppearance

        Friend Overrides Function CreateStripItem(link As BarItemLink, bInMenu As Boolean, bStatus As Boolean) As ToolStripItem
            Dim tsi As ToolStripDropDownItem
            If bInMenu Then
                tsi = New ToolStripMenuItem()
            Else
                tsi = New ToolStripDropDownButton()
            End If
            ' The sub menu is filled once, when its strip item is made, so links added to
            ' LinksPersistInfo later never appear here. In DevExpress, later links do show.
            For Each info As LinkPersistInfo In LinksPersistInfo
                If info.Item Is Nothing Then Continue For
                If info.BeginGroup AndAlso tsi.DropDownItems.Count > 0 Then tsi.DropDownItems.Add(New ToolStripSeparator())
                tsi.DropDownItems.Add(BarManager.MakeStripItem(info, True, False))
            Next
            Return tsi
        End Function
    End Class

    ''' <summary>An item that holds an editor for its repository item: a list for one with Items,
    ''' a colour button for a colour editor, else a text box.</summary>
    Public Class BarEditItem
        Inherits BarItem
        Private mEditValue As Object

        Public Event EditValueChanged As EventHandler

        Public Property Edit As RepositoryItem

        Public Property EditValue As Object
            Get
                Return mEditValue
            End Get
            Set(value As Object)
                If Object.Equals(value, mEditValue) Then Exit Property
                mEditValue = value
                For Each link As BarItemLink In mLinks
                    Dim host As ToolStripControlHost = TryCast(link.mStripItem, ToolStripControlHost)
                    If host IsNot Nothing Then ShowValue(host.Control)
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Overrides Function CreateStripItem(link As BarItemLink, bInMenu As Boolean, bStatus As Boolean) As ToolStripItem
            Dim ctl As Control
            If TypeOf Edit Is RepositoryItemComboBox Then
                Dim cbo As New ComboBox() With {.DropDownStyle = ComboBoxStyle.DropDownList}
                AddHandler cbo.DropDown, Sub() ShowValue(cbo)
                AddHandler cbo.SelectionChangeCommitted, Sub() EditValue = ItemValue(cbo.SelectedItem)
                ctl = cbo
            ElseIf TypeOf Edit Is RepositoryItemColorEdit Then
                Dim btn As New Button() With {.FlatStyle = FlatStyle.Flat}
                AddHandler btn.Click, Sub()
                                          Using dlg As New ColorDialog()
                                              If TypeOf mEditValue Is Color Then dlg.Color = DirectCast(mEditValue, Color)
                                              If dlg.ShowDialog() = DialogResult.OK Then EditValue = dlg.Color
                                          End Using
                                      End Sub
                ctl = btn
            Else
                ' Every other repository item, such as a spin or check editor, gets a plain text
                ' box here, unlike DevExpress, which shows that item's own editor. The value such
                ' a box commits is always its text string.
                Dim txt As New TextBox()
                AddHandler txt.Validated, Sub() EditValue = txt.Text
                ctl = txt
            End If
            ShowValue(ctl)
            Return New ToolStripControlHost(ctl) With {.Width = If(link.Width > 0, link.Width, 100)}
        End Function

        Friend Overrides Sub UpdateStripItem(link As BarItemLink, tsi As ToolStripItem)
            tsi.Enabled = Enabled
            tsi.Visible = link.Visible AndAlso (Visibility = BarItemVisibility.Always OrElse Visibility = BarItemVisibility.OnlyInRuntime)
            tsi.ToolTipText = If(Hint <> "", Hint, Caption)
            tsi.Alignment = If(Alignment = BarItemLinkAlignment.Right, ToolStripItemAlignment.Right, ToolStripItemAlignment.Left)
        End Sub

        Private Shared Function ItemValue(o As Object) As Object
            Return If(TypeOf o Is ImageComboBoxItem, DirectCast(o, ImageComboBoxItem).Value, o)
        End Function

        ''' <summary>Shows EditValue in the editor; a list is first filled again from the repository item.</summary>
        Private Sub ShowValue(ctl As Control)
            Dim cbo As ComboBox = TryCast(ctl, ComboBox)
            If cbo IsNot Nothing Then
                cbo.Items.Clear()
                For Each o As Object In DirectCast(Edit, RepositoryItemComboBox).Items
                    cbo.Items.Add(o)
                Next
                cbo.SelectedIndex = -1
                For i As Integer = 0 To cbo.Items.Count - 1
                    If Object.Equals(ItemValue(cbo.Items(i)), mEditValue) Then cbo.SelectedIndex = i
                Next
            ElseIf TypeOf ctl Is Button Then
                ctl.BackColor = If(TypeOf mEditValue Is Color, DirectCast(mEditValue, Color), SystemColors.Control)
            Else
                ctl.Text = If(mEditValue Is Nothing, "", mEditValue.ToString())
            End If
        End Sub
    End Class

End Namespace
