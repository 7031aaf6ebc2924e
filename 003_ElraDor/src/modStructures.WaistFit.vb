''' <summary>
''' Waist fits of the pants dart calculation (modCalcPantDarts).
''' </summary>
Partial Module modStructures
    Friend Enum WaistFit
        HIP_WAIST = WaistSemiFitted
        HIP = WaistUnFitted
    End Enum
End Module
