Module modYCCalculations

    ' The angle and length conversions of 002's modPECalculations, on this part's Point2d.

    Friend Function DEG2RAD(ByVal Degrees As Double) As Double
        ' π/180. For example, 180 gives π.
        Return Degrees * 0.017453292519943278
    End Function

    Friend Function RAD2DEG(ByVal Radians As Double) As Double
        ' Dividing by π/180, so π gives 180.
        Return Radians / 0.017453292519943278
    End Function

    Friend Function LINELENGTH(dpP0 As Point2d, dpP1 As Point2d) As Double
        Return Math.Sqrt((dpP1.X - dpP0.X) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2)
    End Function

End Module
