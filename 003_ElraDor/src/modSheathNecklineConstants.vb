''' <summary>
''' Sheath necklines, as the front neckline codes of modConstants.
''' </summary>
Module modSheathNecklineConstants
    Friend Const ciCowlNeck20 As Integer = CowlNeck
    Friend Const ciCowlNeck33 As Integer = PleatedCowlNeck
End Module
