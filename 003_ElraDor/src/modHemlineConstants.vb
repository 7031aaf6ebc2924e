''' <summary>
''' Sheath hemlines: sweeps kept in udtStyle.HemlineSweep (past HemTapered 3) and lengths kept in
''' udtStyle.ULength.
''' </summary>
Module modHemlineConstants
    Friend Const ciMermaidCurveSide As Integer = 5
    Friend Const ciAsymmetricSide As Integer = 6
    Friend Const ciTrapezeCurveForm As Integer = 7
    Friend Const ciSkirtUGather_Dash As Integer = 8
    Friend Const ciSkirtUSidePanel As Integer = 9
End Module
