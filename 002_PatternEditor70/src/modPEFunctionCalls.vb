' Wraps CADEngine.NET calls so the rest of the editor can pass Point2d structures instead of
' separate X and Y doubles. Most wrappers act on the shared gActiveCAD control from modPEGlobals,
' so that control must be assigned before any of them run. LocatePtArc, FindArcInt and
' LocatePtLine instead call routines on the CADControl type itself and do not touch gActiveCAD.
' Results come back through ByRef Point2d arguments or a Function return. Only LocatePtArc and
' FindArcInt trap exceptions; they report them through CustomBox with the method name.
Imports CADEngine.NET
Imports CADEngine.NET.CADControl
Imports CADEngine.NET.CADConstants

Module modPEFunctionCalls
    ' *********************************************************************
    '  CADEngine.net Function Calls
    ' *********************************************************************

    Friend Sub LocatePtArc(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, Distance As Double, ByRef ReturnPt As Point2d)
        Try
            ' dpP0 fills both the first arc point slot and the later start slot of the call.
            ' ReturnPt is ByRef, so whatever the engine stores in its X and Y reaches the caller.
            Dim ret As Long = CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP0.X, dpP0.Y, Distance, ReturnPt.X, ReturnPt.Y)
        Catch e As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is shown to the user rather than rethrown, so the caller carries on and
            ' cannot tell from this Sub that the call failed.
            Dim iReturn As Integer = CustomBox(sMethodName & " " & e.Message, 1)
        End Try
    End Sub

    Friend Sub FindArcInt(LinePt1 As Point2d, LinePt2 As Point2d, ArcPt1 As Point2d, ArcPt2 As Point2d, ArcPt3 As Point2d, ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        Try
            ' Int1 and Int2 are ByRef, so both intersection slots reach the caller. If the call
            ' throws, this assignment never runs and iReturnVal keeps the value the caller passed
            ' in.
            iReturnVal = CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, LinePt2.X, LinePt2.Y, ArcPt1.X, ArcPt1.Y, ArcPt2.X, ArcPt2.Y, ArcPt3.X, ArcPt3.Y, Int1.X, Int1.Y, Int2.X, Int2.Y)
        Catch e As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Dim iReturn As Integer = CustomBox(sMethodName & " " & e.Message, 1)
        End Try
    End Sub

    Friend Sub AddLineBP(dpP0 As Point2d, dpP1 As Point2d)
        ' These Add wrappers keep the engine's return flag in a local and do not pass it back. A
        ' caller that needs the new entity's handle fetches it afterwards with gActiveCAD.Last, as
        ' AddTextBP does.
        Dim b As Boolean = gActiveCAD.AddLine(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub AddPointBP(dpP0 As Point2d)
        Dim b As Boolean = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)
    End Sub

    Friend Sub AddArcBP(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        Dim b = gActiveCAD.AddArc(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub

    Friend Sub AddCircleBP(dpP0 As Point2d, dpP1 As Point2d)
        Dim b = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub AddParabolaBP(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        Dim b = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y)
    End Sub

    Friend Sub AddSymbolBP(SymName As String, CenterPoint As Point2d)
        Dim b = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)
    End Sub

    Friend Sub AddTextBP(dpP0 As Point2d, TextString As String)
        Dim b = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
        Dim LEHnadle As Long
        ' Last is called right after AddText, so the handle it yields is the text entity just
        ' placed, and the next two calls act on it.
        gActiveCAD.Last(LEHnadle)
        gActiveCAD.SetCurrentEntity(LEHnadle)
        ' AddDesignTextBP skips this recolouring, so its text keeps the engine's current drawing
        ' colour rather than udtText.TextColor.
        gActiveCAD.SetColor(LEHnadle, udtText.TextColor)
    End Sub
    Friend Sub AddDesignTextBP(dpP0 As Point2d, TextString As String)
        Dim b = gActiveCAD.AddText(dpP0.X, dpP0.Y, TextString)
    End Sub

    Friend Sub AlignSelectedBP(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, dpP3 As Point2d)
        Dim b = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, dpP2.X, dpP2.Y, dpP3.X, dpP3.Y)
    End Sub

    Friend Function BreakEntityBP(lEHandle As Long, dpP0 As Point2d, dpP1 As Point2d) As Boolean
        ' Passes the engine's Boolean result straight back, so the caller can tell whether the
        ' break happened.
        BreakEntityBP = gActiveCAD.BreakEntity(lEHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Function

    Friend Sub CopySelectedBP(dpP0 As Point2d, dpP1 As Point2d, NumCopies As Integer)
        Dim b As Boolean = gActiveCAD.CopySelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, NumCopies)
    End Sub

    Friend Sub DuplicateWithTransformBP(lEHandle As Long, dpTrans As Point2d, dpScale As Point2d, Rotation As Double)
        Dim l As Long = gActiveCAD.DuplicateEntityWithTransform(lEHandle, dpTrans.X, dpTrans.Y, dpScale.X, dpScale.Y, Rotation)
    End Sub

    Friend Sub GetEntityExtentsBP(lEHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)
        Dim b As Boolean = gActiveCAD.GetEntityExtents(lEHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)
    End Sub

    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long
        ' Returns whatever handle the engine finds at the point; the caller decides how to treat a
        ' no-hit result.
        FindEntityBP = gActiveCAD.FindEntity(dpP0.X, dpP0.Y)
    End Function

    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As Point2d, ByRef ArcRadius As Double, ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)
        ' The arc is not a parameter: glEHandle0 must already hold the arc's handle when this is
        ' called. The centre, radius and angles return through the ByRef arguments.
        Dim b As Boolean = gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)
    End Sub

    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)
        gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)
    End Sub

    Friend Function GetPointBP(lEHandle As Long, iIndex As Integer, ByRef dpP0 As Point2d) As Boolean
        GetPointBP = gActiveCAD.GetPoint(lEHandle, iIndex, dpP0.X, dpP0.Y)
    End Function

    Friend Function LocatePt(lEHandle As Long, StartPt As Point2d, dDistance As Double, ByRef dpReturn As Point2d) As Boolean
        LocatePt = gActiveCAD.LocatePointAlongAnEntity(lEHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Function

    Friend Sub LocatePtLine(lEHandle As Long, StartPt As Point2d, EndPoint As Point2d, dDistance As Double, ByRef dpReturn As Point2d)
        Dim b As Long = 0
        ' StartPt is passed both as the line's first endpoint and as the start slot for the
        ' distance. dpReturn is ByRef, so the engine's X and Y reach the caller.
        b = CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)
    End Sub

    Friend Sub MirrorSelectedBP(dpP0 As Point2d, dpP1 As Point2d, MakeCopy As Boolean)
        Dim b As Boolean = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y, MakeCopy)
    End Sub

    Friend Sub MoveSelectedBP(dpP0 As Point2d, dpP1 As Point2d)
        Dim b As Boolean = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    ''' <summary>
    ''' Two points count as coincident only when each coordinate differs by less than 0.01, which is
    ''' a square tolerance rather than a circle. For example, (1.005, 2.009) against (1.0, 2.0)
    ''' gives dX 0.005 and dY 0.009, so the result is True. (1.0, 2.02) gives dY 0.02, so the result
    ''' is False.
    ''' </summary>
    Friend Function PtIntersect(PointX As Double, PointY As Double, gdpFirstPoint As Point2d) As Boolean
        'uses 1/100 to check for point intersect
        Dim dX As Double, dY As Double

        'Initialize Function Value
        PtIntersect = False

        dX = Math.Abs(PointX - gdpFirstPoint.X)
        dY = Math.Abs(PointY - gdpFirstPoint.Y)

        ' Both differences must be strictly below 0.01. One axis inside the tolerance is not
        ' enough.
        If dX < 0.01 And dY < 0.01 Then PtIntersect = True
    End Function

    Friend Sub RotateSelectedBP(dpP0 As Point2d, Rotation As Double)
        Dim b As Boolean = gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)
    End Sub

    Friend Sub ScaleSelectedBP(RefPoint As Point2d, ScalePoint As Point2d)
        Dim b = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)
    End Sub

    Friend Sub SelectWindowBP(dpP0 As Point2d, dpP1 As Point2d)
        Dim b As Boolean = gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub SelectCrossingBP(dpP0 As Point2d, dpP1 As Point2d)
        Dim b As Boolean = gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)
    End Sub

    Friend Sub SelectObjectBP(dpP0 As Point2d)
        Dim b As Boolean = gActiveCAD.SelectObject(dpP0.X, dpP0.Y)
    End Sub

    Friend Sub SetPointBP(lEHandle As Long, Index As Integer, dpP0 As Point2d)
        Dim b As Boolean = gActiveCAD.SetPoint(lEHandle, Index, dpP0.X, dpP0.Y)
    End Sub

    Friend Sub SetSymbolScaleBP(lEHandle As Long, dpScale As Point2d)
        Dim b As Boolean = gActiveCAD.SetSymScale(lEHandle, dpScale.X, dpScale.Y)
    End Sub

    Friend Sub SymbolPlaceBP(SymName As String, dpP0 As Point2d)
        Dim b As Boolean = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
    End Sub

End Module
