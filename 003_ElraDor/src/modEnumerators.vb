''' <summary>
''' Interface styles, stored in udtGlobal.InterfaceStyle and udtDefault.InterfaceStyle.
''' </summary>
Module modEnumerators
    Friend Enum InterfaceType
        Designer = giInterfaceDesigner
        Classic = giInterfaceClassic
    End Enum
End Module
