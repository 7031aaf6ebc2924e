''' <summary>
''' Waist fits of the pants dart calculation (modCalcPantDarts).
''' </summary>
Partial Module modStructures
    Friend Enum WaistFit
        HIP_WAIST = 1
        HIP = 2
    End Enum
End Module
