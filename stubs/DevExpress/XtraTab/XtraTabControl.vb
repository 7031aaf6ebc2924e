' Stand-in for DevExpress (XtraTab): a tab control on System.Windows.Forms.TabControl. It keeps all
' its pages in TabPages and shows those whose PageVisible is True.
Imports System.Collections.ObjectModel
Imports System.Windows.Forms
Imports DevExpress.Utils

Namespace DevExpress.XtraTab

    Public Delegate Sub TabPageChangedEventHandler(sender As Object, e As TabPageChangedEventArgs)

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As XtraTabPage, page As XtraTabPage)
            Me.PrevPage = prevPage
            Me.Page = page
        End Sub
        Public ReadOnly Property PrevPage As XtraTabPage
        Public ReadOnly Property Page As XtraTabPage
    End Class

    Public Class PageAppearance
        Public ReadOnly Property Header As New AppearanceObject
        Public ReadOnly Property HeaderActive As New AppearanceObject
        Public ReadOnly Property PageClient As New AppearanceObject
    End Class

    Public Class XtraTabPageImageOptions
        ''' <summary>
        ''' Nothing in this file puts this image on the tab header, whereas DevExpress draws the
        ''' page's image there.
        ''' </summary>
        Public Property Image As Image
    End Class

    Public Class XtraTabPage
        Inherits TabPage
        Friend mOwner As XtraTabControl
        Private mPageVisible As Boolean = True

        Public ReadOnly Property Appearance As New PageAppearance
        Public ReadOnly Property AppearancePage As PageAppearance
            Get
                Return Appearance
            End Get
        End Property
        Public ReadOnly Property ImageOptions As New XtraTabPageImageOptions

        Public Property PageVisible As Boolean
            Get
                Return mPageVisible
            End Get
            Set(value As Boolean)
                mPageVisible = value
                If mOwner IsNot Nothing Then mOwner.ShowPages()
            End Set
        End Property
    End Class

    Public Class XtraTabPageCollection
        Inherits Collection(Of XtraTabPage)
        Private ReadOnly mOwner As XtraTabControl
        Friend Sub New(owner As XtraTabControl)
            mOwner = owner
        End Sub
        Public Sub AddRange(pages As XtraTabPage())
            For Each p As XtraTabPage In pages
                Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As XtraTabPage)
            MyBase.InsertItem(index, item)
            item.mOwner = mOwner
            mOwner.ShowPages()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).mOwner = Nothing
            mOwner.HidePage(Me(index))
            MyBase.RemoveItem(index)
        End Sub
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements System.ComponentModel.ISupportInitialize
        Private mPrevPage As XtraTabPage

        Public Sub New()
            TabPages = New XtraTabPageCollection(Me)
        End Sub

        Public Event SelectedPageChanged As TabPageChangedEventHandler

        Public Shadows ReadOnly Property TabPages As XtraTabPageCollection
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearancePage As New PageAppearance
        Public ReadOnly Property Transition As New DevExpress.Utils.Animation.ControlTransition

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return TryCast(SelectedTab, XtraTabPage)
            End Get
            Set(value As XtraTabPage)
                If value IsNot Nothing AndAlso MyBase.TabPages.Contains(value) Then SelectedTab = value
            End Set
        End Property

        ''' <summary>The index of the selected page among all pages, shown or not.</summary>
        Public Property SelectedTabPageIndex As Integer
            Get
                Return TabPages.IndexOf(SelectedTabPage)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < TabPages.Count Then SelectedTabPage = TabPages(value)
            End Set
        End Property

        ''' <summary>Shows the pages whose PageVisible is True, in the order of TabPages.</summary>
        Friend Sub ShowPages()
            Dim i As Integer = 0
            For Each p As XtraTabPage In TabPages
                If p.PageVisible Then
                    If MyBase.TabPages.IndexOf(p) <> i Then
                        If MyBase.TabPages.Contains(p) Then MyBase.TabPages.Remove(p)
                        MyBase.TabPages.Insert(i, p)
                    End If
                    i += 1
                Else
                    HidePage(p)
                End If
            Next
            ReportSelection()
        End Sub

        Friend Sub HidePage(p As XtraTabPage)
            If MyBase.TabPages.Contains(p) Then MyBase.TabPages.Remove(p)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            ReportSelection()
        End Sub

        ''' <summary>Raises SelectedPageChanged when another page is selected; the first selection is silent.</summary>
        Private Sub ReportSelection()
            Dim page As XtraTabPage = SelectedTabPage
            If page Is Nothing OrElse page Is mPrevPage Then Exit Sub
            Dim prev As XtraTabPage = mPrevPage
            mPrevPage = page
            If prev IsNot Nothing Then RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs(prev, page))
        End Sub
    End Class

End Namespace
