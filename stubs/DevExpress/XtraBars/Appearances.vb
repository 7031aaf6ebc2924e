' Stand-in for DevExpress (XtraBars): the appearance settings of bars, items and menus.
Imports DevExpress.Utils

Namespace DevExpress.XtraBars

    Public Class BarItemAppearances
        Inherits StateAppearances
    End Class

    Public Class MenuAppearance
        Public ReadOnly Property AppearanceMenu As New StateAppearances
        Public ReadOnly Property HeaderItemAppearance As New AppearanceObject
        Public ReadOnly Property MenuBar As New AppearanceObject
    End Class

    Public Class BarAppearances
        Public ReadOnly Property BarAppearance As New StateAppearances
        Public ReadOnly Property MainMenuAppearance As New StateAppearances
        Public ReadOnly Property StatusBarAppearance As New StateAppearances
        Public ReadOnly Property Dock As New AppearanceObject
        Public ReadOnly Property SubMenu As New MenuAppearance
        ''' <summary>
        ''' Nothing here reads ItemsFont, so it changes no font, unlike DevExpress, where it sets
        ''' the font of bar items.
        ''' </summary>
        Public Property ItemsFont As Font
    End Class

    Public Class DocumentManagerAppearances
        Public ReadOnly Property View As New AppearanceObject
    End Class

    Friend Module modAppearance
        ''' <summary>The font an appearance sets, or Nothing where it sets none.</summary>
        Friend Function AppearanceFont(a As AppearanceObject) As Font
            Return If(a.Options.UseFont, a.Font, Nothing)
        End Function
    End Module

End Namespace
