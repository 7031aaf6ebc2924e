Partial Module modGSGarmentSteps
    ''' <summary>
    ''' Module state lives for the whole run and is shared by every part of this partial module.
    ''' </summary>
    Private sFileName As String = ""
    ''' <summary>
    ''' Every shaping flag starts False, so no darts or princess seams are made until set.
    ''' </summary>
    Private bMakeDarts As Boolean = False
    Private bMakePrincess As Boolean = False
    Private bBMakeDarts As Boolean = False 'Back Dart
    Private bBMakePrincess As Boolean = False 'Back Princess
    Private bMakeLowerDarts As Boolean = False
    Private bBMakeLowerDarts As Boolean = False   'Back Lower Dart
    Private bMakeLowerPrincess As Boolean = False
    Private bBMakeLowerPrincess As Boolean = False   'Back Lower Princess

End Module
