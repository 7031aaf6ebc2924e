' Stand-in for DevExpress (DevExpress.LookAndFeel): the skin settings of a control or a form. They are
' kept and accepted; the stand-in draws every control in the plain WinForms look.
Imports System.ComponentModel

Namespace DevExpress.LookAndFeel

    Public Class UserLookAndFeel
        Private Shared oDefault As UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Property UseDefaultLookAndFeel As Boolean = True

        Public Sub New()
        End Sub
        Public Sub New(oOwner As Object)
        End Sub

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                If oDefault Is Nothing Then oDefault = New UserLookAndFeel
                Return oDefault
            End Get
        End Property

        Public Sub SetSkinStyle(sSkinName As String)
            SkinName = sSkinName
            UseDefaultLookAndFeel = False
        End Sub
    End Class

    ' A form's component that holds the look and feel that the program's controls take by default.
    Public Class DefaultLookAndFeel
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property LookAndFeel As UserLookAndFeel
            Get
                Return UserLookAndFeel.Default
            End Get
        End Property
    End Class

End Namespace

Namespace DevExpress.LookAndFeel.DesignService
End Namespace
