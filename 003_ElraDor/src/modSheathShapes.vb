''' <summary>
''' Sheath hemline shapes.
''' </summary>
Module modSheathShapes
    Friend Const TAPER As Integer = HemWeskit
    Friend Const GODET As Integer = HemVSide
End Module
