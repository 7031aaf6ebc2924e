' Declares module-level state: Point2d positions and Double measurements. A Visual Basic module
' keeps a single shared copy of each field, and Private fields are visible to every part of this
' partial module, so its procedures all read and write the same values.
Partial Module modSkirtStylesNEW
    Private HemAllowance As Double
    Private FCenterHem As modStructures.Point2d
    Private FPanelHem As modStructures.Point2d
    Private BCenterHem As modStructures.Point2d
    Private BPanelHem As modStructures.Point2d
    Private CbHem As modStructures.Point2d
    ''' <summary>
    ''' A declaration with one As clause gives every listed name the type Point2d.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    Private BSideWaist, FSideHip, BSideHip As modStructures.Point2d
    Private FInsetLength, BInsetLength As Double
    Private BDartPt1 As modStructures.Point2d
    Private dPanelHeight As Double
    Private FHip, BHip, FWaist, BWaist As Double
    Private CfWaistPt, CbWaistPt As modStructures.Point2d
    Private DartAngle As Double
    Private DartPoint As modStructures.Point2d
    Private FMidHip, BMidHip As modStructures.Point2d
    Private FSideHem, CenterHem, BSideHem, FSideWaist As modStructures.Point2d
    Private LDart1, DartPt1, RDart1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3 As modStructures.Point2d
    Private LegLength As Double
    Private P0, P1, P2, P3, P4 As modStructures.Point2d
    Private FExtension, BExtension As Double
    ''' <summary>
    ''' Starts False and keeps whatever value was last stored in it between calls.
    ''' </summary>
    Private bReturnVal As Boolean = False
End Module
