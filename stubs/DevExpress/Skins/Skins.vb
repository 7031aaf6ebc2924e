' Stand-in for DevExpress (DevExpress.Skins, DevExpress.UserSkins): skin registration. The calls are
' accepted and change nothing else; the stand-in has one plain look.
Imports System.Reflection

Namespace DevExpress.Skins

    Public Class SkinManager
        Private Shared ReadOnly oDefault As New SkinManager

        Public Shared ReadOnly Property [Default] As SkinManager
            Get
                Return oDefault
            End Get
        End Property

        Public Sub RegisterAssembly(asm As Assembly)
        End Sub

        Public Shared Sub EnableFormSkins()
        End Sub

        Public Shared Sub EnableFormSkinsIfNotVista()
        End Sub

        Public Shared Sub EnableMdiFormSkins()
        End Sub
    End Class

End Namespace

Namespace DevExpress.UserSkins

    Public Class BonusSkins
    End Class

End Namespace
