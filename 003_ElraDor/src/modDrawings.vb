' Declares module-level state for this partial module: a private 2D point, a Boolean starting
' False, an integer starting zero, and several strings.
Partial Module modDrawings

    Private dpP0 As Point2d

    Dim ReturnVal As Boolean = False

    Dim SymbolName As String = ""
    Dim sClosure As String = ""
    Dim sBClosure As String = ""
    Dim sNeck As String = ""
    Dim sCollar As String = ""
    Dim iLength As Integer = 0
    Dim sLength As String = ""
    Dim sOpenExt As String = ""
    Dim sPantLeg As String = ""
    Dim sSleeveLength As String = ""


End Module
