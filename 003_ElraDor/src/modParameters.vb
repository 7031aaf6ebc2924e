''' <summary>
''' Style selectors used by the skirt drafting routines and the form settings.
''' </summary>
Module modParameters
    ''' <summary>
    ''' Each member takes its value from the constant named on its right, so these numbers follow
    ''' those constants and are not set here.
    ''' </summary>
    Friend Enum gGarment
        Jumpsuit = gtJumpsuit
        Coat = gtJacket
        Dress = gtDress
        Blouse = gtTop
        Pants = gtPants
        Skirt = gtSkirt
    End Enum
    Friend Enum gWaistlineStyle
        cEmpireWaist = WaistCasing
        cWaistYoke = WaistDrawstring
        cBasicWaistband = WaistHighWaist
        cSailorWaist = WaistFacing
        cBasicElastic = Waistband
        cSailorElastic = WaistRibbing
        cNaturalElastic = WaistYoked
    End Enum
    Friend Enum gClosures
        cSideButtons = SideButton
    End Enum
    Friend Enum gGarmentStyle
        ''' <summary>
        ''' cSkirt has the same value as gGarment.Dress, because both come from gtDress.
        ''' </summary>
        cSkirt = gtDress
    End Enum
    Friend Enum gHemlineLength
        cLongSkirt = EmpireLength
    End Enum
    Friend Enum gFitType
        cWaistDart = WaistUnFitted
    End Enum
    Friend Enum gSkirtStyle
        cRuchedSkirt = HemTapered
    End Enum
    Friend Enum gFrontWaistStyle
        cCenterFrontSeam = waistPointedUp
        cCenterFrontDart = waistPointedDown
    End Enum
    Friend Enum gBackWaistStyle
        ''' <summary>
        ''' The back members reuse the front's constants, so cCenterBackSeam equals cCenterFrontSeam
        ''' and cCenterBackDart equals cCenterFrontDart as numbers.
        ''' </summary>
        cCenterBackSeam = waistPointedUp
        cCenterBackDart = waistPointedDown
    End Enum
    Friend Enum gHemType
        cKickPleat = HemVBack
    End Enum
End Module
