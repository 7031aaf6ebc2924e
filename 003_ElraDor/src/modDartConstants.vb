''' <summary>
''' Dart shapes of udtStyle.FDarts used by the sheath routines, numbered past the dart codes of
''' modConstants.
''' </summary>
Module modDartConstants
    Friend Const ciNoDarts As Integer = FNoDart
    Friend Const ciUdartUShape As Integer = 20
    Friend Const ciUdartUShapeAvg As Integer = 21
    Friend Const ciUdartUShapeAlt As Integer = 22
    Friend Const ciBUdartUShape_R As Integer = 23
    Friend Const ciBUdartUShape_xL As Integer = 24
End Module
