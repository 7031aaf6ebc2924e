''' <summary>
''' Plane-geometry helpers for 2-D points: distances, points placed along or rotated about a line,
''' intersections of two infinite lines, signed and unsigned angles, degree/radian conversion, and
''' the length of a circular arc given by three points. Arc work finds the circle's center by
''' Cramer's rule (CENTER1, CENTER2, DELTA, DET) and keeps it in the module field ArcCenter, so that
''' field holds the center from the latest LENGTHOFARC call. Each routine wraps its arithmetic in
''' Try/Catch and reports the method name and exception to GeneralError, or to CustomBox in
''' LENGTHOFARC; functions then return 0. Because all arithmetic is on Double, coincident points or
''' parallel lines give Infinity or NaN instead of raising an exception.
''' </summary>
Module modPECalculations

    ''' <summary>
    ''' Overwritten by each LENGTHOFARC call with non-collinear points.
    ''' </summary>
    Dim ArcCenter As modPEStructures.Point2d
    Dim ArcRadius As Double
    Dim StartAngle As Double
    Dim SpanAngle As Double
    Dim ArcQuad As Short

    ''' <summary>
    ''' Converts an arc length into the angle in radians it subtends on a circle whose radius is the
    ''' distance between the shared globals gdpP0 and gdpP1. The halving and doubling cancel, so the
    ''' result is dDistance / radius. Example: dDistance 3 with gdpP0 (0,0) and gdpP1 (0,2) gives
    ''' 1.5. Coincident globals give Infinity or NaN.
    ''' </summary>
    Friend Function CalcRotationAngle(dDistance As Double) As Double
        Dim RotationAngle As Double = 0

        Try
            Dim EndLen As Double = Math.Sqrt(((modPEGlobals.gdpP1.X - modPEGlobals.gdpP0.X) ^ 2) + ((modPEGlobals.gdpP1.Y - modPEGlobals.gdpP0.Y) ^ 2))
            Dim angleRadians As Double = dDistance / 2
            Dim angleRatio As Double = angleRadians / EndLen
            RotationAngle = angleRatio * 2
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

        Return RotationAngle

    End Function

    ''' <summary>
    ''' Multiplies by π/180, so 180 degrees gives about 3.14159.
    ''' </summary>
    Friend Function DEG2RAD(ByVal Degrees As Double) As Double

        DEG2RAD = 0
        Try
            DEG2RAD = Degrees * 0.017453292519943278
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Function

    ''' <summary>
    ''' Intersects the infinite lines dpP0–dpP1 and dpP2–dpP3. LINEINTX gives the cross product of
    ''' the two directions, and LINEINTY turns it into a fraction t measured from dpP1 toward dpP0.
    ''' Example: dpP0 (0,0), dpP1 (2,0), dpP2 (1,-1) and dpP3 (1,1) give a denominator of -4, t 0.5
    ''' and Int1 (1,0). With parallel lines the denominator is zero.
    ''' </summary>
    Friend Sub FindInt(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, dpP2 As modPEStructures.Point2d, dpP3 As modPEStructures.Point2d, ByRef Int1 As modPEStructures.Point2d)

        Try
            Dim Int0 As Double = LINEINTX(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)
            Dim Num As Double = LINEINTY(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y, Int0)
            Int1.X = dpP1.X + Num * (dpP0.X - dpP1.X)
            Int1.Y = dpP1.Y + Num * (dpP0.Y - dpP1.Y)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Sub

    ''' <summary>
    ''' Rotates dpP1 about dpP0 by dAngle radians, with positive angles turning +X toward +Y. uX and
    ''' uY are the direction divided by LineLen, and rsX, rsY form a complex product, so LineLen
    ''' cancels. The returned point therefore lies at distance |dpP0 dpP1| from dpP0 for any nonzero
    ''' LineLen. Example: dpP0 (0,0), dpP1 (2,0) and dAngle π/2 give (0,2) whether LineLen is 2 or
    ''' 4.
    ''' </summary>
    Friend Sub LinePt(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, LineLen As Double, dAngle As Double, ByRef dpReturnPt As modPEStructures.Point2d)

        Try
            Dim Dx As Double = dpP1.X - dpP0.X
            Dim Dy As Double = dpP1.Y - dpP0.Y
            Dim uX As Double = Dx / LineLen
            Dim uY As Double = Dy / LineLen
            Dim sX As Double = LineLen * Math.Cos(dAngle)
            Dim sY As Double = LineLen * Math.Sin(dAngle)
            Dim rsX As Double = sX * uX - sY * uY
            Dim rsY As Double = sX * uY + sY * uX

            dpReturnPt.X = dpP0.X + rsX
            dpReturnPt.Y = dpP0.Y + rsY
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Sub

    ''' <summary>
    ''' Divides by π/180, the inverse of DEG2RAD, so π gives 180.
    ''' </summary>
    Friend Function RAD2DEG(ByVal Radians As Double) As Double

        RAD2DEG = 0
        Try
            RAD2DEG = Radians / 0.017453292519943278
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Function

    ''' <summary>
    ''' Unsigned angle between vectors (u1,u2) and (v1,v2), from 0 to π, taken as the arccosine of
    ''' their normalized dot product. A zero-length vector makes the ratio NaN.
    ''' </summary>
    Private Function Angle(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double) As Double

        Angle = 0
        Try
            Angle = ARCCOS(DOTPROD(u1, u2, v1, v2) / Length(u1, u2) / Length(v1, v2))
            Angle = Angle
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Signed angle at dpP0, swept from ray dpP0→dpP1 to ray dpP0→dpP2. Example: dpP0 (0,0), dpP1
    ''' (1,0) and dpP2 (-1,0) give DotProd -1, CrossProd 0 and a result of π.
    ''' </summary>
    Friend Function CalcAngle(dpP0 As modPEStructures.Point2d,
                dpP1 As modPEStructures.Point2d,
                dpP2 As modPEStructures.Point2d) As Double

        CalcAngle = 0

        Try
            Dim DotProd As Double
            Dim CrossProd As Double
            Dim v1x As Double = dpP1.X - dpP0.X
            Dim v1y As Double = dpP1.Y - dpP0.Y
            Dim v2x As Double = dpP2.X - dpP0.X
            Dim v2y As Double = dpP2.Y - dpP0.Y

            'Find the dot product of the two
            'vectors.
            DotProd = v1x * v2x + v1y * v2y

            'Find the cross product of the two
            'vectors.
            CrossProd = v1x * v2y - v1y * v2x

            ' Math.Atan2 keeps the result within −π..π. It is positive when P0→P2 lies
            ' counterclockwise of P0→P1, and a zero DotProd gives ±π/2.
            CalcAngle = Math.Atan2(CrossProd, DotProd)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' X of the center of the circle through U, V and W. Equal distance to U and V gives 2(u1−v1)x
    ''' + 2(u2−v2)y = u1²−v1²+u2²−v2², and W gives a second such equation; Cramer's rule replaces
    ''' the x column with the right-hand sides and divides by DELTA. Example: U (1,0), V (0,1) and W
    ''' (-1,0) give both right-hand sides 0 and DELTA 8, so the center is (0,0).
    ''' </summary>
    Private Function CENTER1(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double

        CENTER1 = 0
        Try
            CENTER1 = DET(u1 ^ 2 - v1 ^ 2 + u2 ^ 2 - v2 ^ 2, 2 * (u2 - v2), u1 ^ 2 - w1 ^ 2 + u2 ^ 2 - w2 ^ 2, 2 * (u2 - w2)) / DELTA(u1, u2, v1, v2, w1, w2)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Y of the same center, found by replacing the y column with the right-hand sides; pair it
    ''' with CENTER1 on identical arguments.
    ''' </summary>
    Private Function CENTER2(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double

        CENTER2 = 0
        Try
            CENTER2 = DET(2 * (u1 - v1), u1 ^ 2 - v1 ^ 2 + u2 ^ 2 - v2 ^ 2, 2 * (u1 - w1), u1 ^ 2 - w1 ^ 2 + u2 ^ 2 - w2 ^ 2) / DELTA(u1, u2, v1, v2, w1, w2)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Determinant of the system shared by CENTER1 and CENTER2, which is 4 times the cross product
    ''' of U−V and U−W. It is zero when the points are collinear or two of them coincide, and
    ''' LENGTHOFARC checks for that before dividing.
    ''' </summary>
    Private Function DELTA(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double, ByVal w1 As Double, ByVal w2 As Double) As Double

        DELTA = 0
        Try
            DELTA = 4 * DET(u1 - v1, u2 - v2, u1 - w1, u2 - w2)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Determinant of the 2×2 matrix with rows (a, b) and (c, d).
    ''' </summary>
    Private Function DET(ByVal a As Double, ByVal b As Double, ByVal c As Double, ByVal d As Double) As Double

        DET = 0
        Try
            DET = a * d - b * c
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    Private Function DOTPROD(ByVal u1 As Double, ByVal u2 As Double, ByVal v1 As Double, ByVal v2 As Double) As Double

        DOTPROD = 0
        Try
            DOTPROD = u1 * v1 + u2 * v2
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Solves dpP0 + uA(dpP1−dpP0) = dpP2 + s(dpP3−dpP2) for uA by Cramer's rule. A uA between 0
    ''' and 1 places the crossing on segment dpP0–dpP1. Example: with FindInt's four points, the
    ''' numerator -2 over -4 gives uA 0.5 and the point (1,0). Parallel lines make Denominator zero.
    ''' </summary>
    Friend Sub FindPoint1(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, dpP2 As modPEStructures.Point2d, dpP3 As modPEStructures.Point2d, ByRef dpReturnPt As modPEStructures.Point2d)

        Try
            Dim Denominator As Double = (dpP1.X - dpP0.X) * (dpP2.Y - dpP3.Y) - (dpP1.Y - dpP0.Y) * (dpP2.X - dpP3.X)
            Dim NumeratorL As Double = ((dpP2.X - dpP0.X) * (dpP2.Y - dpP3.Y)) - ((dpP2.Y - dpP0.Y) * (dpP2.X - dpP3.X))
            Dim uA As Double = NumeratorL / Denominator
            dpReturnPt.X = dpP0.X + (uA * (dpP1.X - dpP0.X))
            dpReturnPt.Y = dpP0.Y + (uA * (dpP1.Y - dpP0.Y))
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Sub

    ''' <summary>
    ''' Same conversion as CalcRotationAngle, but the radius comes from dpP0–dpP1. Amount 1 over a
    ''' radius of 4 gives 0.25 radians.
    ''' </summary>
    Friend Function INCHtoRAD(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, Amount As Double) As Double

        INCHtoRAD = 0
        Try
            Dim EndLen As Double = Math.Sqrt((dpP1.X - dpP0.X) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2)
            Dim angleRadians As Double = Amount / 2
            Dim angleRatio As Double = angleRadians / EndLen
            INCHtoRAD = angleRatio * 2
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    Private Function Length(ByVal u1 As Double, ByVal u2 As Double) As Double

        Length = 0
        Try
            Length = Math.Sqrt(u1 ^ 2 + u2 ^ 2)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Length of the circular arc that starts at dpP0, passes through dpP1 and ends at dpP2.
    ''' Collinear or coincident points return 0.
    ''' </summary>
    Friend Function LENGTHOFARC(dpP0 As modPEStructures.Point2d,
                dpP1 As modPEStructures.Point2d,
                dpP2 As modPEStructures.Point2d) As Double

        Try
            If DELTA(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y) = 0 Then
                LENGTHOFARC = 0
                Exit Function
            End If

            ArcCenter.X = CENTER1(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
            ArcCenter.Y = CENTER2(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)

            Dim v1x As Double = dpP0.X - ArcCenter.X
            Dim v1y As Double = dpP0.Y - ArcCenter.Y
            Dim u1x As Double = dpP1.X - ArcCenter.X
            Dim u1y As Double = dpP1.Y - ArcCenter.Y
            Dim v2x As Double = dpP2.X - ArcCenter.X
            Dim v2y As Double = dpP2.Y - ArcCenter.Y

            ' Angle only reports 0..π, so the span starts as the smaller arc. If the angles
            ' dpP0→dpP1 and dpP1→dpP2 do not add up to it within 0.005 radians, dpP1 is off that
            ' arc, and the larger arc 2π − span is used. Example: dpP0 (1,0), dpP1 (-1,0) and dpP2
            ' (0,1) give a span of π/2 against parts of π and π/2, so the span becomes 3π/2 and
            ' the length about 4.712.
            Dim SpanAngle As Double = Angle(v1x, v1y, v2x, v2y)
            If Math.Abs(SpanAngle - Angle(v1x, v1y, u1x, u1y) - Angle(u1x, u1y, v2x, v2y)) > 0.005 Then
                SpanAngle = 6.28318530717958 - SpanAngle
            End If

            ' The radius is the distance from dpP0 to the center.
            LENGTHOFARC = SpanAngle * Length(v1x, v1y)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' Failures are shown through CustomBox with the method name and message, and the
            ' function returns the Double default of 0.
            Dim q As Integer = CustomBox(errName & " " & exc.Message, 1)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Cross product of P1−P2 with P4−P3, the denominator FindInt uses. It is zero for parallel
    ''' lines.
    ''' </summary>
    Private Function LINEINTX(ByVal P1x As Double, ByVal P1y As Double, ByVal P2x As Double, ByVal P2y As Double, ByVal P3x As Double, ByVal P3y As Double, ByVal P4X As Double, ByVal P4Y As Double) As Double

        LINEINTX = 0
        Try
            LINEINTX = (P1x - P2x) * (P4Y - P3y) - (P1y - P2y) * (P4X - P3x)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Cross product of P4−P2 with P4−P3, divided by Int1, gives the fraction along P2→P1 where the
    ''' lines meet. P4−P2 differs from P3−P2 only by the P4−P3 direction, so using P4 leaves the
    ''' numerator unchanged.
    ''' </summary>
    Private Function LINEINTY(ByVal P1x As Double, ByVal P1y As Double, ByVal P2x As Double, ByVal P2y As Double, ByVal P3x As Double, ByVal P3y As Double, ByVal P4X As Double, ByVal P4Y As Double, ByVal Int1 As Double) As Double

        LINEINTY = 0
        Try
            LINEINTY = ((P4X - P2x) * (P4Y - P3y) - (P4Y - P2y) * (P4X - P3x)) / Int1
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    Friend Function LINELENGTH(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d) As Double

        LINELENGTH = 0

        Try
            Dim sqX As Double = (dpP1.X - dpP0.X) ^ 2
            Dim sqY As Double = (dpP1.Y - dpP0.Y) ^ 2
            LINELENGTH = Math.Sqrt(sqX + sqY)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Point Distance units from dpP0 toward dpP1. A Distance that is negative or longer than the
    ''' segment lands behind dpP0 or past dpP1. Example: dpP0 (0,0), dpP1 (3,4) and Distance 10 give
    ''' (6,8).
    ''' </summary>
    Friend Sub Locate(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, Distance As Double, ByRef dpReturnPt As modPEStructures.Point2d)

        Try
            Dim Length As Double = Math.Sqrt(((dpP1.X - dpP0.X) ^ 2) + ((dpP1.Y - dpP0.Y) ^ 2))
            dpReturnPt.X = dpP0.X + (Distance / Length) * (dpP1.X - dpP0.X)
            dpReturnPt.Y = dpP0.Y + (Distance / Length) * (dpP1.Y - dpP0.Y)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the identity arccos x = atan(−x/√(1−x²)) + π/2, so x 0.5 gives −π/6 + π/2 = π/3. Exact
    ''' ±1 return 0 and π without dividing by zero, and input outside −1..1 yields NaN.
    ''' </summary>
    Private Function ARCCOS(ByVal x As Double) As Double

        Const PI As Double = 3.14159265358979
        Const Half_PI As Double = 1.570796326794895
        ARCCOS = 0
        Try
            If x = 1 Then
                ARCCOS = 0
                Exit Function
            ElseIf x = -1 Then
                ARCCOS = PI
                Exit Function
            End If
            ARCCOS = Math.Atan(-x / Math.Sqrt(-x * x + 1)) + Half_PI
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
            Exit Function
        End Try

    End Function

    ''' <summary>
    ''' Distance/Length is always 0.5. The 0.25 substitute only avoids 0/0, so coincident points
    ''' return dpP0.
    ''' </summary>
    Friend Sub LocateMid(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, ByRef dpP2 As modPEStructures.Point2d)

        Try
            Dim Length As Double = Math.Sqrt((dpP1.X - dpP0.X) ^ 2 + (dpP1.Y - dpP0.Y) ^ 2)
            If Length = 0 Then Length = 0.25
            Dim Distance As Double = Length / 2
            dpP2.X = dpP0.X + (Distance / Length) * (dpP1.X - dpP0.X)
            dpP2.Y = dpP0.Y + (Distance / Length) * (dpP1.Y - dpP0.Y)
        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Sub

    ''' <summary>
    ''' Passes half of LENGTHOFARC's result to LocatePtArc, and LENGTHOFARC refreshes ArcCenter for
    ''' these points just before that call. Collinear points give a length of 0, so the distance
    ''' passed is 0.
    ''' </summary>
    Friend Sub LocateMidArc(dpP0 As modPEStructures.Point2d, dpP1 As modPEStructures.Point2d, dpP2 As modPEStructures.Point2d, ByRef dpReturn As modPEStructures.Point2d)
        Try
            Dim arcLength As Double = LENGTHOFARC(dpP0, dpP1, dpP2)

            LocatePtArc(dpP0, dpP1, dpP2, (arcLength / 2), dpReturn)

        Catch exc As Exception
            Dim errName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errName, exc)
        End Try

    End Sub

End Module
