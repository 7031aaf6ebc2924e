''' <summary>
''' Front body side, stored in giFBodySide: the plain front piece 0 (drafted as the right front, as
''' DrawBlouse starts it), its mirrored left half 1.
''' </summary>
Module modFBPieceConstants
    Friend Const ciLeft As Integer = 1
    Friend Const ciRight As Integer = 0
End Module
