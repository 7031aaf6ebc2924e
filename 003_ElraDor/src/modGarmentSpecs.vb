''' <summary>
''' udtStyle.WaistFit codes used by the sheath routines.
''' </summary>
Module modGarmentSpecs
    Friend Const ciFittedWaistLine As Integer = WaistFitted
    Friend Const ciStraight As Integer = WaistUnFitted
    Friend Const ciBaseballWaistLine As Integer = WaistSemiFitted
End Module
