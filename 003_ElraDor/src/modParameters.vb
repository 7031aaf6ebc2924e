''' <summary>
''' Style selectors used by the skirt drafting routines and the form settings.
''' </summary>
Module modParameters
    Friend Enum gGarment
        Jumpsuit = gtJumpsuit
        Coat = gtJacket
        Dress = gtDress
        Blouse = gtTop
        Pants = gtPants
        Skirt = gtSkirt
    End Enum
    Friend Enum gWaistlineStyle
        cEmpireWaist = 1
        cWaistYoke = 2
        cBasicWaistband = 3
        cSailorWaist = 4
        cBasicElastic = 5
        cSailorElastic = 6
        cNaturalElastic = 7
    End Enum
    Friend Enum gClosures
        cSideButtons = 1
    End Enum
    Friend Enum gGarmentStyle
        cSkirt = gtSkirt
    End Enum
    Friend Enum gHemlineLength
        cLongSkirt = 1
    End Enum
    Friend Enum gFitType
        cWaistDart = 1
    End Enum
    Friend Enum gSkirtStyle
        cRuchedSkirt = 1
    End Enum
    Friend Enum gFrontWaistStyle
        cCenterFrontSeam = 1
        cCenterFrontDart = 2
    End Enum
    Friend Enum gBackWaistStyle
        cCenterBackSeam = 1
        cCenterBackDart = 2
    End Enum
    Friend Enum gHemType
        cKickPleat = 1
    End Enum
End Module
