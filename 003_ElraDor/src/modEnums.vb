''' <summary>
''' Enums that callers name as modEnums.X.
''' </summary>
Module modEnums
    ''' <summary>
    ''' Several members share one value: Skirt, KnitSkirt and SkirtDress; Dress and DressSkirt; Top
    ''' and Shirt; Accessories and Accessory. Comparisons cannot tell these apart, and converting a
    ''' value back to a name may return any of them.
    ''' </summary>
    Friend Enum eGarmentType
        Activewear = gtActivewear
        Accessories = gtAccessories
        Accessory = gtAccessories
        Slopers = gtSloper
        SkirtDress = gtSkirt
        Pants = gtPants
        Dress = gtDress
        Top = gtTop
        Jacket = gtJacket
        Vest = 40
        Jumpsuit = gtJumpsuit
        DressSkirt = gtDress
        Shorts = 42
        KnitSkirt = gtSkirt
        DressPants = 44
        Capris = 45
        Bermuda = 46
        Shirt = gtTop
        LegTops = 47
        Skirt = gtSkirt
    End Enum
    Friend Enum eSleeveStyle
        Kimono = KimonoSlv
        DKimono = DolmanSlv
    End Enum
End Module
