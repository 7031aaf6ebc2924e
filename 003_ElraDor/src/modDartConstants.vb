''' <summary>
''' Dart shapes of udtStyle.FDarts used by the sheath routines, as the dart codes of modConstants.
''' </summary>
Module modDartConstants
    Friend Const ciNoDarts As Integer = FNoDart
    Friend Const ciUdartUShape As Integer = UShoulderDart
    Friend Const ciUdartUShapeAvg As Integer = UArmscyeDart
    Friend Const ciUdartUShapeAlt As Integer = UNecklineDart
    Friend Const ciBUdartUShape_R As Integer = USideDart
    Friend Const ciBUdartUShape_xL As Integer = UFrenchDart
End Module
