' Wrappers that unpack Point2d values into the separate X and Y arguments the CAD engine takes, so
' the rest of the program can pass points instead of coordinate pairs. Most of them call the
' drawing control held in gActiveCAD, which must be assigned before any of them run. LocatePtArc,
' FindArcInt and LocatePtLine instead call shared CADControl methods, so they work on raw geometry
' with no drawing attached. Results come back through ByRef Point2d parameters. Only LocatePtArc
' and FindArcInt catch exceptions; in every other wrapper, an exception from the engine reaches
' the caller.
Imports CADEngine.NET
Module modYCFunctionCalls

    '---------------------------------------------------
    'PURPOSE: Wrapper functions for bsPattern calls.
    'USAGE: Use in place of bsPattern functions.
    '---------------------------------------------------

    Friend Sub LocatePtArc(ByVal dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, Distance As Double, ByRef ReturnPt As Point2d)

        ' The located coordinates are written into ReturnPt.X and ReturnPt.Y, and ReturnPt is
        ' ByRef so those values reach the caller. The coordinates of dpP0 appear twice in the
        ' call: once as the first of the three arc points and again in the slot after dpP2.
        Try

            Dim a As Long = CADEngine.NET.CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)

ExitError:
            Exit Sub

        Catch ex As System.Exception
            ' On an exception, CustomBox receives the method name and message. ReturnPt is not
            ' reset here.
            Dim a = CustomBox(Reflection.MethodInfo.GetCurrentMethod.Name & " " & ex.Message, 1)
        End Try
    End Sub

    ''' <summary>
    ''' Intersects the line given by LinePt1 and LinePt2 with the three-point arc ArcPt1 to ArcPt3.
    ''' Up to two points come back in Int1 and Int2, and the engine's result code comes back in
    ''' iReturnVal; how many of the two points are meaningful depends on that code.
    ''' </summary>
    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, ByVal ArcPt1 As Point2d, ArcPt2 As Point2d, ArcPt3 As Point2d,
                           ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        Try
            ' If the engine call throws, iReturnVal is never assigned here, so it keeps the value
            ' the caller passed in.
            iReturnVal = CADEngine.NET.CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y,
                                            Int1.X, Int1.Y, Int2.X, Int2.Y)

ExitError:
            Exit Sub

        Catch ex As System.Exception
            Dim a = CustomBox(Reflection.MethodInfo.GetCurrentMethod.Name & " " & ex.Message, 1)
        End Try
    End Sub

    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        '--------------------------------------------------------------------
        'PURPOSE: Draws line point to point.
        'INPUTS:  P0 - first point
        '         P1 - second point
        'RETURNS: none
        '--------------------------------------------------------------------

        Dim a As Boolean

        a = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub AddPointBP(ByVal dpP0 As Point2d)

        '--------------------------------------------------------------------
        'PURPOSE: Draws a point.
        'INPUTS:  P0 - point
        '--------------------------------------------------------------------

        Dim a As Boolean

        a = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)

    End Sub

    Friend Sub AddArcBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)

        '--------------------------------------------------------------------
        'PURPOSE: draws arc--three point
        'INPUTS: P0, P1, P2
        'RETURNS: nothing
        '--------------------------------------------------------------------
        Dim a As Boolean

        a = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub

    Friend Sub AddCircleBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        '--------------------------------------------------------------------
        'PURPOSE: Draws circle.
        'INPUTS: P0 is center; P1 is any point on the circle.
        'RETURNS: None
        '--------------------------------------------------------------------
        Dim a As Boolean

        a = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub AddParabolaBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)

        '--------------------------------------------------------------------
        'PURPOSE: Draws parabola by 3 points.
        'INPUTS:  P0 - first point
        '         P1 - second point
        '         P2 - third point
        'RETURNS: none
        '--------------------------------------------------------------------
        Dim a As Boolean

        a = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub

    Friend Sub AddSymbolBP(ByVal SymName As String, ByVal CenterPoint As Point2d)

        '--------------------------------------------------------------------
        'PURPOSE: Locates and places a fold symbol.
        'INPUTS:  SymName - symbol name
        '         CenterPoint - placement point
        '--------------------------------------------------------------------
        Dim a As Boolean

        a = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)
    End Sub

    Friend Sub AddTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)

        '--------------------------------------------------------------------
        'PURPOSE: Draws text.
        'INPUTS:  Point, TextString
        '
        'RETURNS: nothing
        '--------------------------------------------------------------------
        Dim a As Boolean
        Dim glEHandle As Long

        a = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)

        ' glEHandle is a local, not one of the global fields glEHandle0 to glEHandle4, so those
        ' stay untouched.
        glEHandle = Nothing
        ' The order matters: Last is asked for the newest entity straight after AddText, so the
        ' handle it returns is the text just added. Any entity added between the two calls would
        ' be the one made current and colored instead.
        a = gActiveCAD.Last(glEHandle)

        a = gActiveCAD.SetCurrentEntity(glEHandle)

        gActiveCAD.SetColor(glEHandle, Constants.colMarking)

    End Sub

    Friend Sub AddDesignTextBP(ByVal dpP0 As Point2d, ByVal TextString As String)

        '--------------------------------------------------------------------
        'PURPOSE: Draws design text.
        'INPUTS:  Point, TextString
        'RETURNS: nothing
        '
        '--------------------------------------------------------------------
        Dim a As Boolean

        ' Unlike AddTextBP, no handle lookup or color change follows, so design text keeps
        ' whatever color the control gives new text.
        a = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
    End Sub

    ''' <summary>
    ''' The four points go out as eight coordinates in dpP0 to dpP3 order. Like the other Selected
    ''' wrappers, this one names no entity, so what it acts on is whatever gActiveCAD currently
    ''' holds as its selection.
    ''' </summary>
    Friend Sub AlignSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)

        Dim a As Boolean

        a = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)

    End Sub

    Friend Function BreakEntityBP(lEHandle As Long, dpP0 As Point2d, dpP1 As Point2d) As Boolean

        ' Returns the control's Boolean directly, unlike most wrappers here, so callers can test
        ' the outcome of the break between the two points on entity lEHandle.
        Return gActiveCAD.BreakEntity(lEHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Function

    Friend Sub CopySelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal NumCopies As Integer)

        Dim a As Boolean

        a = gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, NumCopies)
    End Sub

    Friend Sub DuplicateWithTransformBP(ByVal lEHandle As Long, dpTrans As Point2d, dpScale As Point2d, Rotation As Double)

        ' The entity is identified only by its handle. dpTrans and dpScale each split into
        ' separate X and Y arguments, so the X and Y scale can differ, and Rotation follows them
        ' unchanged.
        Dim result = gActiveCAD.DuplicateEntityWithTransform(lEHandle, dpTrans.X, dpTrans.Y, dpScale.X, dpScale.Y, Rotation)
    End Sub

    Friend Sub GetEntityExtentsBP(ByVal lEHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)

        Dim a As Boolean

        ' dpMin and dpMax are ByRef, so the corner values the control writes into their X and Y
        ' reach the caller.
        a = gActiveCAD.GetEntityExtents(lEHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)

    End Sub

    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long

        Return gActiveCAD.FindEntity(dpP0.X, dpP0.Y)

    End Function

    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)

        Dim a As Boolean

        ' The arc is not a parameter: the global glEHandle0 is read instead, so it must hold the
        ' arc's handle before this is called. The center, radius, start angle and span angle come
        ' back through the ByRef arguments.
        a = gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)

    End Sub

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        ' MinWin and MaxWin receive the corners of the current view through their X and Y.
        gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)
    End Sub

    Friend Sub GetPointBP(ByVal lEHandle As Long, ByVal iIndex As Integer, ByRef dpP0 As Point2d)

        Dim a As Boolean

        ' iIndex picks which point of entity lEHandle is read into dpP0; SetPointBP takes the same
        ' handle-and-index pair.
        a = gActiveCAD.GetPoint(lEHandle, iIndex, dpP0.X, dpP0.Y)

    End Sub

    Friend Sub LocatePt(ByVal lEHandle As Long, ByVal StartPt As Point2d, dDistance As Double, ByRef dpReturn As Point2d)

        'Return Value
        Dim bPtFound As Boolean

        ' Works on a drawing entity through gActiveCAD, unlike LocatePtLine and LocatePtArc, which
        ' take explicit geometry. The found point is written into dpReturn.
        bPtFound = gActiveCAD.LocatePointAlongAnEntity(lEHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub

    Friend Sub LocatePtLine(ByVal lEHandle As Long, ByVal StartPt As Point2d, EndPoint As Point2d, dDistance As Double, ByRef dpReturn As Point2d)

        'Return Value
        Dim result As Long : result = 0

        ' This is a shared CADControl call, so the line comes only from StartPt and EndPoint.
        ' StartPt appears twice: as the line's first end and again in the slot after EndPoint.
        result = CADEngine.NET.CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub

    Friend Sub MirrorSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal MakeCopy As Boolean)

        Dim a As Boolean

        a = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)

    End Sub

    Friend Sub MoveSelectedBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        Dim a As Boolean

        a = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    ''' <summary>
    ''' Treats the point as matching gdpFirstPoint (a parameter here, not a module global) when both
    ''' the X gap and the Y gap are under 0.01, which makes the tolerance a square rather than a
    ''' distance. For a first point of (5, 3), the point (5.005, 3.009) has gaps of 0.005 and 0.009
    ''' and returns True, while (5.02, 3) has an X gap of 0.02 and returns False.
    ''' </summary>
    Friend Function PtIntersect(PointX As Double, PointY As Double, gdpFirstPoint As Point2d) As Boolean

        Dim LocatedLen As Double : LocatedLen = 0
        Dim dBreakLen As Double : dBreakLen = 0

        'Compute the x and y deltas between the first and last point
        LocatedLen = Math.Abs(PointX - gdpFirstPoint.X)
        dBreakLen = Math.Abs(PointY - gdpFirstPoint.Y)

        ' Both comparisons are strict, so a gap of exactly 0.01 fails: (0.01, 0) checked against
        ' (0, 0) returns False.
        If LocatedLen < 0.01 And dBreakLen < 0.01 Then
            Return True
        Else
            Return False
        End If

    End Function

    Friend Sub RotateSelectedBP(ByVal dpP0 As Point2d, ByVal Rotation As Double)

        Dim a As Boolean

        ' Rotation is passed without any degree or radian conversion, so callers must supply it in
        ' the unit the control expects.
        a = gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)

    End Sub

    Friend Sub ScaleSelectedBP(ByVal RefPoint As Point2d, ByVal ScalePoint As Point2d)

        Dim a As Boolean

        ' The scale is given by two points rather than by a factor, and both are forwarded as
        ' coordinates.
        a = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)

    End Sub

    Friend Sub SelectWindowBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        Dim a As Boolean

        ' The three Select wrappers here are this module's way to fill the selection that the
        ' Selected wrappers then act on.
        a = gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub SelectCrossingBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        Dim a As Boolean

        a = gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Sub

    Friend Sub SelectObjectBP(ByVal dpP0 As Point2d)

        Dim a As Boolean

        a = gActiveCAD.SelectObject(dpP0.X, dpP0.Y)

    End Sub

    Friend Sub SetPointBP(ByVal lEHandle As Long, ByVal Index As Integer, dpP0 As Point2d)

        Dim a As Boolean

        ' Counterpart of GetPointBP: it takes the same handle and index, but reads dpP0 instead of
        ' filling it.
        a = gActiveCAD.SetPoint(lEHandle, Index, dpP0.X, dpP0.Y)

    End Sub

    Friend Sub SetSymbolScaleBP(ByVal lEHandle As Long, ByVal dpScale As Point2d)

        Dim a As Boolean

        ' The X and Y scales are passed separately, so a symbol's two axes can be scaled
        ' differently.
        a = gActiveCAD.SetSymScale(lEHandle, dpScale.X, dpScale.Y)

    End Sub

    Friend Sub SymbolPlaceBP(ByVal SymName As String, ByVal dpP0 As Point2d)

        Dim a As Boolean

        ' Takes the same name-and-point arguments as AddSymbolBP, but calls SymbolPlace instead of
        ' AddSymbol.
        a = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)

    End Sub

End Module
