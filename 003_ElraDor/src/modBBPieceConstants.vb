''' <summary>
''' Back body side, stored in giBBodySide (BodySideLeft 0, BodySideRight 1).
''' </summary>
Module modBBPieceConstants
    Friend Const ciLeft As Integer = BodySideLeft
    Friend Const ciRight As Integer = BodySideRight
End Module
