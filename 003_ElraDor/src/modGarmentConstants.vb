''' <summary>
''' Sheath garment kinds compared with giGarmentType, numbered past the garment types of
''' modConstants.
''' </summary>
Module modGarmentConstants
    Friend Const iLeotard As Integer = 34
    Friend Const iCorset As Integer = 35
End Module
