Module modCalculations

    ''' <summary>
    ''' Shared by all callers. LENGTHOFARC overwrites it on each call.
    ''' </summary>
    Private ArcCenter As Point2d
    ''' <summary>
    ''' Line endpoints read by CalcRotationAngle.
    ''' </summary>
    Private gpLB0 As Point2d
    Private gpLB1 As Point2d

    ''' <summary>
    ''' Reads its line from the module fields gpLB0 and gpLB1, not from arguments, so they must hold
    ''' the line's endpoints before the call.
    ''' </summary>
    Friend Function CalcRotationAngle(ByVal dDistance As Double) As Double
        Dim dR2 As Double
        Dim dR1 As Double
        Dim dCHP As Double
        Dim dRatio As Double
        ' Preset so that 0 is returned when the catch block runs.
        CalcRotationAngle = 0.0

        '           B
        '         /|\   This is forming the four angle of the 
        '       / | \
        '     / C | A\       Traingle; 1 & 2 are known.
        '   /__/|  |\__\
        '   0       D  1
        '

        Try
            ' Call Fx to get the distance of the line
            dR2 = CDbl(Math.Sqrt((gpLB1.x - gpLB0.x) ^ 2 + (gpLB1.y - gpLB0.Y) ^ 2))

            ' Divide by (2) to get half the hypotenuse of the smaller tri.
            dR1 = dDistance / 2

            ' The halving and doubling cancel, so the result is dDistance divided by the distance
            ' between gpLB0 and gpLB1. Example: dDistance 2 on a line of length 10 gives 0.2.
            ' Coincident endpoints give Infinity or NaN rather than an exception.
            dCHP = CDbl(dR1 / dR2)
            dRatio = dCHP * 2

            CalcRotationAngle = dRatio

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    ''' <summary>
    ''' Finds intersect point for two lines defined by two points on each line.
    ''' </summary>
    Friend Sub FindInt(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d, ByRef Int1 As Point2d)

        Dim Int1x As Double
        Dim Int1y As Double

        Try
            ' Int1x holds the cross product of the two direction vectors. It is zero for parallel
            ' lines, and the Double division then yields Infinity or NaN instead of an exception,
            ' so the catch is not reached.
            Int1x = LINEINTX(dpP0.x, dpP0.Y, dpP1.x, dpP1.Y, dpP2.x, dpP2.Y, dpP3.x, dpP3.Y)
            ' Int1y holds the line parameter t, not a Y value. t = 0 gives dpP1 and t = 1 gives
            ' dpP0. Example: dpP0 (0,0), dpP1 (2,0), dpP2 (1,-1) and dpP3 (1,1) give a denominator
            ' of -4, t 0.5 and the intersection (1,0).
            Int1y = LINEINTY(dpP0.x, dpP0.Y, dpP1.x, dpP1.Y, dpP2.x, dpP2.Y, dpP3.x, dpP3.Y, Int1x)
            Int1.x = dpP1.x + Int1y * (dpP0.x - dpP1.x)
            Int1.Y = dpP1.Y + Int1y * (dpP0.Y - dpP1.Y)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Sub

    Friend Sub LinePt(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal LineLen As Double, ByVal dAngle As Double, ByRef dpP2 As Point2d)

        Dim x1 As Double
        Dim y1 As Double
        Dim x2 As Double
        Dim y2 As Double
        Dim x3 As Double
        Dim y3 As Double
        Dim xx As Double
        Dim yy As Double

        Try

            x1 = dpP1.x - dpP0.x
            y1 = dpP1.Y - dpP0.Y
            x2 = x1 / LineLen
            y2 = y1 / LineLen
            x3 = LineLen * Math.Cos(dAngle)
            y3 = LineLen * Math.Sin(dAngle)
            ' Together with the two lines above, this multiplies (P1-P0)/LineLen by LineLen·(cos,
            ' sin) as complex numbers, so LineLen cancels. The result is P1 rotated about P0 by
            ' dAngle radians, counterclockwise with Y up. Example: P0 (0,0), P1 (3,0) and dAngle
            ' π/2 give (0,3) for any nonzero LineLen. LineLen 0 gives NaN.
            xx = x3 * x2 - y3 * y2
            yy = x3 * y2 + y3 * x2
            dpP2.x = dpP0.x + xx
            dpP2.Y = dpP0.Y + yy

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Sub

    Friend Function RAD2DEG(ByVal Radians As Double) As Double

        Try
            '
            '        The function RAD2DEG in MIRR999 is used to
            '        convert from radians to degrees.
            '       ( 180° = PI radians, so 1° = 1/180 PI radians )
            '
            RAD2DEG = Radians / (1 / 180 * System.Math.PI)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try


    End Function


    Friend Function DEG2RAD(ByVal Degrees As Double) As Double

        Try

            ' Conversion factor: (180° = 1 Pi radians, so 1° = 1/180 Pi radians)
            DEG2RAD = Degrees * (1 / 180 * Math.PI)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    Private Function Angle(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double) As Double

        'Purpose   Return the angle between two vectors
        Try
            '    Division by zero must be avoided.
            Angle = ARCCOS(DOTPROD(u1, u2, v1, v2) / Length(u1, u2) / Length(v1, v2))

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    Friend Function CalcAngle(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d) As Double

        Dim N As Double
        Dim D As Double
        Dim vpX1 As Double
        Dim vpY1 As Double
        Dim vpX2 As Double
        Dim vpY2 As Double

        CalcAngle = 0.0#
        Try
            vpX1 = dpP1.x - dpP0.x
            vpY1 = dpP1.Y - dpP0.Y
            vpX2 = dpP2.x - dpP0.x
            vpY2 = dpP2.Y - dpP0.Y
            N = CDbl(vpX1 * vpX2 + vpY1 * vpY2)
            D = CDbl(vpX1 * vpY2 - vpY1 * vpX2)
            ' Atan of cross over dot gives the signed angle from P0→P1 to P0→P2, but only within
            ' -π/2..π/2. An obtuse angle comes back shifted by π, so 135° returns -45°.
            ' Perpendicular vectors make N 0 and return ±π/2. A zero vector makes both 0 and
            ' returns NaN.
            CalcAngle = Math.Atan(D / N)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function
    Private Function CENTER1(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double

        Try
            'Purpose   Returns the X-coordinate of the center of an arc
            CENTER1 = DET((u1 ^ 2 - v1 ^ 2 + u2 ^ 2 - v2 ^ 2), 2 * (u2 - v2), (u1 ^ 2 - w1 ^ 2 + u2 ^ 2 - w2 ^ 2), 2 * (u2 - w2)) / DELTA(u1, u2, v1, v2, w1, w2)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    Private Function CENTER2(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double
        'Purpose   Returns the Y-coordinate of the center of an arc

        Try
            CENTER2 = DET(2 * (u1 - v1), (u1 ^ 2 - v1 ^ 2 + u2 ^ 2 - v2 ^ 2), 2 * (u1 - w1), (u1 ^ 2 - w1 ^ 2 + u2 ^ 2 - w2 ^ 2)) _
                / DELTA(u1, u2, v1, v2, w1, w2)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function


    Private Function DELTA(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double

        'Purpose   Returns four times the determinant formed by three vertices
        Try
            ' The factor 4 matches the system matrix with rows 2(u-v) and 2(u-w), whose
            ' determinant is the denominator shared by CENTER1 and CENTER2. It is 0 when the three
            ' points are collinear.
            DELTA = 4.0# * DET(u1 - v1, u2 - v2, u1 - w1, u2 - w2)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function
    Private Function DET(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double) As Double

        'Purpose   Returns the determinant of a 2x2 matrix
        '
        Try
            DET = a * d - b * c

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function
    Private Function DOTPROD(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double) As Double

        'Purpose   Returns the dot product of two vectors
        Try
            DOTPROD = u1 * v1 + u2 * v2

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    ''' <summary>
    ''' Finds intersect point for two lines defined by two points on each line.
    ''' </summary>
    Friend Sub FindPoint1(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d, ByRef FindPt As Point2d)

        Try
            Dim denom As Double
            Dim uA As Double

            denom = ((dpP1.x - dpP0.x) * (dpP2.Y - dpP3.Y) - (dpP1.Y - dpP0.Y) * (dpP2.x - dpP3.x))
            ' uA is the parameter along dpP0→dpP1: 0 gives dpP0, 1 gives dpP1, and values between
            ' mean the intersection lies within that segment. Parallel lines make denom 0, which
            ' gives Infinity or NaN rather than an exception.
            uA = ((dpP2.x - dpP0.x) * (dpP2.Y - dpP3.Y) - (dpP2.Y - dpP0.Y) * (dpP2.x - dpP3.x)) / denom

            FindPt.x = dpP0.x + uA * (dpP1.x - dpP0.x)
            FindPt.Y = dpP0.Y + uA * (dpP1.Y - dpP0.Y)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)


        End Try
    End Sub

    Friend Function INCHtoRAD(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal Amount As Double) As Double

        '        'Purpose   Returns the relative position of the bend radius
        Dim hypoteneus As Double
        Dim Distance As Double
        Dim XLD As Double
        Dim XLS As Double

        INCHtoRAD = 0
        Try

            ' Call Fx to get the distance of the line
            hypoteneus = CDbl(Math.Sqrt((dpP1.x - dpP0.x) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2))

            ' Divide by (2) to get half the hypotenuse of the smaller tri.
            Distance = Amount / 2#

            ' if we were to kill to 2 triangles down the middle and rotate
            ' one tri the amount that it slides down, we would have a approaximate
            ' circle arc.
            ' Divide the shrink length by the line length to get the sine
            ' (divide by 2x, if we were to rotate each to form a circle)
            XLD = CDbl(Distance / hypoteneus)

            ' Take the sine and multiply by (2) for the full circle, fold the legnth over on its self
            ' at the point of rotation to come to the correct shrinklen
            XLS = CDbl(XLD * 2#)
            ' The net result is Amount divided by the line length, since the halving and doubling
            ' cancel. Example: Amount 1 on a line of length 4 gives 0.25. A zero-length line gives
            ' Infinity or NaN.
            INCHtoRAD = XLS

            ' This function returns radians

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try

    End Function
    Private Function Length(ByVal u1 As Double, ByVal u2 As Double) As Double


        'Purpose   Returns the length of a vector
        Try
            Length = CDbl(Math.Sqrt(u1 ^ 2 + u2 ^ 2))

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    Friend Function LENGTHOFARC(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d) As Double
        Dim u1 As Double
        Dim u2 As Double
        Dim v1 As Double
        Dim v2 As Double
        Dim w1 As Double
        Dim w2 As Double
        Dim Theta As Double

        'Purpose   Returns the arc length
        '
        LENGTHOFARC = 0

        Try
            ' Collinear or repeated points give DELTA 0 and no circle, so the length is 0. The
            ' test is exact, so nearly collinear points pass and give a very large radius.
            If DELTA(dpP0.x, dpP0.Y, dpP1.x, dpP1.Y, dpP2.x, dpP2.Y) = 0 Then
                LENGTHOFARC = 0
                Exit Function
            End If

            ' This writes the module field ArcCenter, so every call replaces the centre left by
            ' the previous one.
            ArcCenter.x = CENTER1(dpP0.x, dpP0.Y, dpP1.x, dpP1.Y, dpP2.x, dpP2.Y)
            ArcCenter.Y = CENTER2(dpP0.x, dpP0.Y, dpP1.x, dpP1.Y, dpP2.x, dpP2.Y)
            u1 = dpP0.x - ArcCenter.x
            u2 = dpP0.Y - ArcCenter.Y
            v1 = dpP1.x - ArcCenter.x
            v2 = dpP1.Y - ArcCenter.Y
            w1 = dpP2.x - ArcCenter.x
            w2 = dpP2.Y - ArcCenter.Y
            Theta = Angle(u1, u2, w1, w2)

            ' The angles P0→P1 and P1→P2 add up to Theta only when P1 lies on the shorter arc.
            ' Otherwise the arc through P1 goes the long way round, so the reflex angle 2π - Theta
            ' is used. The 0.005 radian tolerance absorbs rounding.
            If Math.Abs(Theta - Angle(u1, u2, v1, v2) - Angle(v1, v2, w1, w2)) > 0.005 Then
                Theta = 2 * 3.14159265358979 - Theta
            End If

            ' Arc length is angle times radius. Example: (2,0), (√2,√2) and (0,2) on a circle of
            ' radius 2 about the origin give Theta π/2 and a length of π.
            LENGTHOFARC = Theta * Length(u1, u2)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function
    Private Function LINEINTX(ByVal P1x As Double, ByVal P1y As Double, ByVal P2x As Double, ByVal P2y As Double, ByVal P3x As Double, ByVal P3y As Double, ByVal P4X As Double, ByVal P4Y As Double) As Double

        Try
            '
            '        Returns the denominator used to find the point at which two
            '         lines (defined by two points on each line) intersect.
            '
            '*Parameters: (P1x, P1y), (P2x, P2y)  define one line.
            '             (P3x, P3y), (P4x, P4y)   define the other line.
            '*Notes:  The two lines are assumed to be non-parallel.
            '*Method: The condition for two lines L1 and L2 to intersect is simply
            '         that L1 - L2 = 0.  This reduces to solving a pair of linear
            '         equations in two unknowns.
            '

            LINEINTX = (P1x - P2x) * (P4Y - P3y) - (P1y - P2y) * (P4X - P3x)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    Private Function LINEINTY(ByVal P1x As Double, ByVal P1y As Double, ByVal P2x As Double, ByVal P2y As Double, ByVal P3x As Double, ByVal P3y As Double, ByVal P4X As Double, ByVal P4Y As Double, ByVal Int1 As Double) As Double


        Try
            LINEINTY = ((P4X - P2x) * (P4Y - P3y) - (P4Y - P2y) * (P4X - P3x)) / Int1

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function

    Friend Function LINELENGTH(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Double
        Try
            LINELENGTH = CDbl(Math.Sqrt((dpP1.x - dpP0.x) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2))

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function
    Friend Sub Locate(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal Distance As Double, ByRef dpP2 As Point2d)
        Dim Length As Double

        Try

            Length = CDbl(Math.Sqrt((dpP1.x - dpP0.x) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2))
            ' Moves Distance along the P0→P1 direction from P0. A negative Distance goes
            ' backwards, and one longer than the line runs past P1. Example: (0,0) to (3,4) with
            ' Distance 2.5 gives (1.5,2). Coincident points give NaN.
            dpP2.x = CDbl(dpP0.x + Distance / Length * (dpP1.x - dpP0.x))
            dpP2.Y = CDbl(dpP0.Y + Distance / Length * (dpP1.Y - dpP0.Y))

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)
        End Try

    End Sub

    Private Function ARCCOS(ByVal x As Double) As Double

        Try
            If x = 1 Then
                ARCCOS = 0
                Exit Function
            ElseIf x = -1 Then
                ARCCOS = 3.14159265358979
                Exit Function
            End If
            ' This uses acos(x) = π/2 - atan(x / √(1 - x²)). The ±1 cases are returned above
            ' because √0 would divide by zero. Example: x 0 returns π/2. |x| > 1 gives NaN.
            ARCCOS = Math.Atan(-x / Math.Sqrt(-x * x + 1)) + 3.14159265358979 / 2

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)
        End Try
    End Function

    Friend Sub LocateMid(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByRef dpP2 As Point2d)
        Dim Length As Double
        Dim Distance As Double
        Try
            '          Purpose   Returns a point which is half way between two points
            '
            Length = CDbl(Math.Sqrt((dpP1.x - dpP0.x) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2))
            ' Distance/Length is always 0.5. Replacing a zero Length keeps coincident points from
            ' producing NaN from 0/0, so they return P0.
            If Length = 0 Then Length = 0.25
            Distance = Length / 2#
            dpP2.x = CDbl(dpP0.x + Distance / Length * (dpP1.x - dpP0.x))
            dpP2.Y = CDbl(dpP0.Y + Distance / Length * (dpP1.Y - dpP0.Y))

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Sub

    Friend Function LocateMid1(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d) As Point2d
        Dim Length As Double
        Dim Distance As Double
        Dim ptMid As Point2d
        ptMid = Nothing

        Try
            '          Purpose   Returns a point which is half way between two points
            '
            Length = CDbl(Math.Sqrt((dpP1.x - dpP0.x) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2))
            ' Same zero-length rule as LocateMid: coincident points return dpP0.
            If Length = 0 Then Length = 0.25
            Distance = Length / 2#

            ptMid.x = CDbl(dpP0.x + Distance / Length * (dpP1.x - dpP0.x))
            ptMid.Y = CDbl(dpP0.Y + Distance / Length * (dpP1.Y - dpP0.Y))
            LocateMid1 = ptMid

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try
    End Function
    Friend Sub LocateMidArc(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByRef dpReturn As Point2d)
        Dim Len0 As Double

        Try
            Len0 = LENGTHOFARC(dpP0, dpP1, dpP2)
            ' Passes half the arc length from P0 through P1 to P2. Collinear points give 0 here.
            ' The LENGTHOFARC call also overwrites ArcCenter.
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, CDbl(Len0 / 2), dpReturn)

        Catch myException As Exception

            Dim MyName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(MyName, myException)

        End Try

    End Sub
End Module
