''' <summary>
''' Front body side, stored in giFBodySide (BodySideLeft 0, BodySideRight 1).
''' </summary>
Module modFBPieceConstants
    Friend Const ciLeft As Integer = BodySideLeft
    Friend Const ciRight As Integer = BodySideRight
End Module
