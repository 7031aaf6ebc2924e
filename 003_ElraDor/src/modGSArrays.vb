' Holds module-private state: eight Boolean flags, each starting False, and one String starting
' empty, all visible only inside this module.
Partial Module modGSArrays
#Region "GSArrays_Variables"
    Private bMakeDarts As Boolean = False
    Private bMakePrincess As Boolean = False
    ''' <summary>
    ''' Each flag has a B-prefixed counterpart, making four pairs.
    ''' </summary>
    Private bBMakeDarts As Boolean = False
    Private bBMakePrincess As Boolean = False
    Private bMakeLowerDarts As Boolean = False
    Private bBMakeLowerDarts As Boolean = False
    Private bMakeLowerPrincess As Boolean = False
    Private bBMakeLowerPrincess As Boolean = False
    Private sBodiceLength As String = ""

#End Region
End Module
