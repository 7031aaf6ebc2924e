''' <summary>
''' Sheath hemline shapes.
''' </summary>
Module modSheathShapes
    Friend Const TAPER As Integer = 1
    Friend Const GODET As Integer = 2
End Module
