''' <summary>
''' Sheath garment kinds compared with giGarmentType: the leotard is the jumpsuit's sheath bodice,
''' the corset is numbered past the garment types of modConstants.
''' </summary>
Module modGarmentConstants
    Friend Const iLeotard As Integer = gtJumpsuit
    Friend Const iCorset As Integer = 35
End Module
