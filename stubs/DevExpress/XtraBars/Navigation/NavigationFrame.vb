' Stand-in for DevExpress (XtraBars.Navigation): a frame of pages that shows only its selected page.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace DevExpress.XtraBars.Navigation

    Public Class NavigationPageBase
        Inherits Panel
        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    Public Class NavigationPage
        Inherits NavigationPageBase
    End Class

    Public Class NavigationFrame
        Inherits Panel
        Implements ISupportInitialize
        Private mSelected As NavigationPageBase

        Public ReadOnly Property Pages As New List(Of NavigationPageBase)
        ''' <summary>
        ''' Stored but never read: a new page appears at once, whereas DevExpress animates the
        ''' change of page unless this is False.
        ''' </summary>
        Public Property AllowTransitionAnimation As DevExpress.Utils.DefaultBoolean

        Public Property SelectedPage As NavigationPageBase
            Get
                Return mSelected
            End Get
            Set(value As NavigationPageBase)
                mSelected = value
                For Each p As NavigationPageBase In Pages
                    p.Visible = p Is value
                Next
                If value IsNot Nothing Then
                    If value.Parent IsNot Me Then Controls.Add(value)
                    value.BringToFront()
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
