''' <summary>
''' Sheath hemlines: sweeps kept in udtStyle.HemlineSweep (the form's HemStraight 1, HemFlared 2 and
''' HemTapered 3; trapeze is the flared sweep, whose flare the form enables) and lengths kept in
''' udtStyle.ULength.
''' </summary>
Module modHemlineConstants
    Friend Const ciMermaidCurveSide As Integer = HemTapered
    Friend Const ciAsymmetricSide As Integer = HemStraight
    Friend Const ciTrapezeCurveForm As Integer = HemFlared
    Friend Const ciSkirtUGather_Dash As Integer = 8
    Friend Const ciSkirtUSidePanel As Integer = 9
End Module
