' Wraps calls on the CAD control so callers can pass Point2d values instead of separate X and Y
' doubles. Each wrapper unpacks the points and forwards them, and for outputs it passes the X and
' Y members of the caller's ByRef points as the control's output slots. Most wrappers act on
' whichever control gActiveCAD holds at call time, so that global must be set first, and switching
' it redirects every later call. The two drawing-symbol routines use gsDrawFrontCAD and
' gsDrawBackCAD instead, and the arc, line-arc and line locators go through the CADControl type
' itself. Only the first two routines catch exceptions; the rest let them reach the caller.
Imports CADEngine.NET

Module modFunctionCalls

    ''' <summary>
    ''' Locates a point a given distance along the arc through dpP0, dpP1 and dpP2. dpP0 is passed
    ''' twice, once as the first arc point and once as the start of the measurement, so Distance is
    ''' always measured from that end of the arc, and the result is written into ReturnPt.X and
    ''' ReturnPt.Y.
    ''' </summary>
    Friend Sub LocatePtArc(
                           ByVal dpP0 As Point2d, _
                           ByVal dpP1 As Point2d, _
                           ByVal dpP2 As Point2d, _
                           ByVal Distance As Double, _
                           ByRef ReturnPt As Point2d _
                           )

        Dim lRetval As Long

        Try
            ' Called through the CADControl type rather than gActiveCAD, so the result does not
            ' depend on which drawing is currently active.
            lRetval = CADControl.LocatePointAlongAnArc(dpP0.X, dpP0.Y, _
                                                  dpP1.X, dpP1.Y, _
                                                  dpP2.X, dpP2.Y, _
                                                  dpP0.X, dpP0.Y, _
                                                  Distance, _
                                                  ReturnPt.X, ReturnPt.Y)

        Catch Ex As Exception

            ' The method name comes from reflection and is handed with the exception to
            ' GeneralError. The exception is not rethrown, so the caller gets no exception and
            ' must not assume ReturnPt was updated.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)

        End Try

    End Sub

    'Purpose   : Locates 2 intersectons points between a line & arc
    Friend Sub FindArcInt(ByVal LinePt1 As Point2d, ByVal LinePt2 As Point2d, _
                          ByVal ArcPt1 As Point2d, ByVal ArcPt2 As Point2d, ByVal ArcPt3 As Point2d, _
                          ByRef Int1 As Point2d, ByRef Int2 As Point2d, ByRef iReturnVal As Long)
        'Return values
        'VERTICAL_LINE
        'HORIZONTAL_LINE
        'ARC_INVALID
        'IDENTICAL_POINTS
        'POINT1_ON_ARC
        'POINT2_ON_ARC
        'POINT1_OFF_ARC
        'POINT2_OFF_ARC
        'POINTS_COLINEAR

        Try

            ' The status code lands in iReturnVal and the two intersections in Int1 and Int2. If
            ' this call throws, the assignment never happens and iReturnVal keeps whatever the
            ' caller passed in, so callers should initialise it before testing it.
            iReturnVal = CADControl.ComputeLineArcIntersection(LinePt1.X, LinePt1.Y, _
                                                               LinePt2.X, LinePt2.Y, _
                                                               ArcPt1.X, ArcPt1.Y, _
                                                               ArcPt2.X, ArcPt2.Y, _
                                                               ArcPt3.X, ArcPt3.Y, _
                                                               Int1.X, Int1.Y, _
                                                               Int2.X, Int2.Y)

        Catch Ex As Exception

            ' Same reporting as LocatePtArc: the method name and the exception go to GeneralError,
            ' and execution returns normally to the caller.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, Ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adds a line from dpP0 to dpP1 in gActiveCAD; like the other Add wrappers here, it keeps the
    ''' control's Boolean result locally and returns nothing to the caller.
    ''' </summary>
    Friend Sub AddLineBP(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AddLine(dpP0.X, dpP0.Y, _
                                        dpP1.X, dpP1.Y)
    End Sub

    Friend Sub AddPointBP(ByVal dpP0 As Point2d)
        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AddPoint(dpP0.X, dpP0.Y)
    End Sub

    Friend Sub AddArcBP( _
                        ByVal dpP0 As Point2d, _
                        ByVal dpP1 As Point2d, _
                        ByVal dpP2 As Point2d)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AddArc(dpP0.X, dpP0.Y, _
                                    dpP1.X, dpP1.Y, _
                                    dpP2.X, dpP2.Y)
    End Sub

    ''' <summary>
    ''' Both points go to AddCircle unchanged; how the two points define the circle is decided by
    ''' the control, not here.
    ''' </summary>
    Friend Sub AddCircleBP( _
                        ByVal dpP0 As Point2d, _
                        ByVal dpP1 As Point2d)
        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AddCircle(dpP0.X, dpP0.Y, _
                                       dpP1.X, dpP1.Y)

    End Sub

    Friend Sub AddParabolaBP( _
                        ByVal dpP0 As Point2d, _
                        ByVal dpP1 As Point2d, _
                        ByVal dpP2 As Point2d)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AddParabola(dpP0.X, dpP0.Y, _
                                         dpP1.X, dpP1.Y, _
                                         dpP2.X, dpP2.Y)

    End Sub

    ''' <summary>
    ''' Places the named symbol at CenterPoint in gActiveCAD; unlike the two drawing-symbol wrappers
    ''' at the end, it makes no empty-name check.
    ''' </summary>
    Friend Sub AddSymbolBP( _
                        ByVal SymName As String, _
                        ByVal CenterPoint As Point2d)
        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AddSymbol(SymName, CenterPoint.X, CenterPoint.Y)
    End Sub

    Friend Sub AddTextBP( _
                        ByVal dpP0 As Point2d, _
                        ByVal TextString As String)
        Dim bRetVal As Boolean
        Dim EHandle As Long

        With gActiveCAD
            bRetVal = gActiveCAD.AddText(dpP0.X, dpP0.Y, _
                                        TextString)

            ' Last runs after AddText and fills EHandle; SetCurrentEntity and SetColor then apply
            ' to that handle, giving the new text the colText colour. Moving these steps above
            ' AddText would aim them at a different entity.
            .Last(EHandle)
            .SetCurrentEntity(EHandle)
            .SetColor(EHandle, colText)
        End With

    End Sub

    ''' <summary>
    ''' Makes the same AddText call as AddTextBP but without the follow-up, so this wrapper neither
    ''' applies colText nor changes the current entity.
    ''' </summary>
    Friend Sub AddDesignTextBP( _
                        ByVal dpP0 As Point2d, _
                        ByVal TextString As String)
        Dim bRetVal As Boolean

        bRetVal = gActiveCAD.AddText(dpP0.X, dpP0.Y, _
                                        TextString)

    End Sub

    ''' <summary>
    ''' Acts on the selection held by gActiveCAD, as do the other wrappers whose control call ends
    ''' in Selected. The window, crossing or single-point select wrappers below must therefore have
    ''' targeted the same control beforehand.
    ''' </summary>
    Friend Sub AlignSelectedBP( _
                     ByVal dpP0 As Point2d, _
                     ByVal dpP1 As Point2d, _
                     ByVal dpP2 As Point2d, _
                     ByVal dpP3 As Point2d)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.AlignSelected(dpP0.X, dpP0.Y, _
                                            dpP1.X, dpP1.Y, _
                                            dpP2.X, dpP2.Y, _
                                            dpP3.X, dpP3.Y)

    End Sub

    ''' <summary>
    ''' Unlike the Sub wrappers, this returns the control's Boolean, so callers can react when
    ''' breaking entity EHandle between dpP0 and dpP1 fails.
    ''' </summary>
    Friend Function BreakEntityBP( _
                    ByVal EHandle As Long, _
                    ByVal dpP0 As Point2d, _
                    ByVal dpP1 As Point2d) As Boolean

        Return gActiveCAD.BreakEntity(EHandle, dpP0.X, dpP0.Y, dpP1.X, dpP1.Y)

    End Function

    ''' <summary>
    ''' NumCopies goes straight to CopySelected; any handling of zero or negative counts is left to
    ''' the control.
    ''' </summary>
    Friend Sub CopySelectedBP( _
                 ByVal dpP0 As Point2d, _
                 ByVal dpP1 As Point2d, _
                 ByVal NumCopies As Integer)

        gActiveCAD.CopySelected(dpP0.X, dpP0.Y, _
                                dpP1.X, dpP1.Y, _
                                NumCopies)

    End Sub

    ''' <summary>
    ''' dpScale is not a location: its X and Y carry the two scale factors, while dpTrans carries
    ''' the offset, and each is unpacked into separate arguments.
    ''' </summary>
    Friend Sub DuplicateWithTransformBP( _
                        ByVal EHandle As Long, _
                        ByVal dpTrans As Point2d, _
                        ByVal dpScale As Point2d, _
                        ByVal Rotation As Double)

        gActiveCAD.DuplicateEntityWithTransform( _
                                    EHandle, _
                                    dpTrans.X, dpTrans.Y, _
                                    dpScale.X, dpScale.Y, _
                                    Rotation)

    End Sub
    ''' <summary>
    ''' dpMin and dpMax here are parameters that shadow the module-level globals of the same names.
    ''' The extents therefore go into whatever points the caller passes, and reach those globals
    ''' only if they are the arguments.
    ''' </summary>
    Friend Sub GetEntityExtentsBP(ByVal EHandle As Long, ByRef dpMin As Point2d, ByRef dpMax As Point2d)

        Dim bRetVal As Boolean

        bRetVal = gActiveCAD.GetEntityExtents(EHandle, dpMin.X, dpMin.Y, dpMax.X, dpMax.Y)

    End Sub

    ''' <summary>
    ''' Returns the handle FindEntity reports at dpP0; dpP0 is passed ByRef but is only read here.
    ''' </summary>
    Friend Function FindEntityBP(ByRef dpP0 As Point2d) As Long

        Return gActiveCAD.FindEntity(dpP0.X, dpP0.Y)

    End Function
    ''' <summary>
    ''' Takes no handle argument: it reads the arc from glEHandle0, so callers must store the arc's
    ''' handle there first. The centre, radius, start angle and span angle come back through the
    ''' four ByRef arguments.
    ''' </summary>
    Friend Sub GetArcDataBP(ByRef ArcCenterPoint As Point2d, ByRef ArcRadius As Double, _
                            ByRef ArcStartAngle As Double, ByRef ArcSpanAngle As Double)

        Call gActiveCAD.GetArcData(glEHandle0, ArcCenterPoint.X, ArcCenterPoint.Y, ArcRadius, ArcStartAngle, ArcSpanAngle)

    End Sub

    ''' <summary>
    ''' Fills MinWin and MaxWin with the two corner coordinates that GetCurrentZoom reports for the
    ''' active control.
    ''' </summary>
    Friend Sub GetCurrentZoomBP(ByRef MinWin As Point2d, ByRef MaxWin As Point2d)

        Call gActiveCAD.GetCurrentZoom(MinWin.X, MinWin.Y, MaxWin.X, MaxWin.Y)

    End Sub

    ''' <summary>
    ''' Reads point Index of entity EHandle into dpP0. Index is passed ByRef, so the caller's
    ''' variable is exposed to any change the control makes to it.
    ''' </summary>
    Friend Sub GetPointBP( _
                ByVal EHandle As Long, _
                ByRef Index As Integer, _
                ByRef dpP0 As Point2d)

        Call gActiveCAD.GetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub

    ''' <summary>
    ''' Measures along an existing entity identified by EHandle, starting at StartPt, whereas
    ''' LocatePtArc and LocatePtLine rebuild the geometry from bare points.
    ''' </summary>
    Friend Sub LocatePt(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)

        gActiveCAD.LocatePointAlongAnEntity(EHandle, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub

    Friend Sub LocatePtLine(ByVal EHandle As Long, ByVal StartPt As Point2d, ByVal EndPoint As Point2d, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Dim lstatus As Long
        lstatus = 0

        ' StartPt serves both as the line's first point and as the measurement start, so dDistance
        ' is measured from StartPt. As with the arc version, the call goes through the CADControl
        ' type, not gActiveCAD.
        lstatus = CADControl.LocatePointAlongALine(StartPt.X, StartPt.Y, EndPoint.X, EndPoint.Y, StartPt.X, StartPt.Y, dDistance, dpReturn.X, dpReturn.Y)

    End Sub

    'Purpose   : Mirror selected objects around a defined line
    '           Inputs: dpP0 -- start point of line
    '           dpP1 -- end point of line
    '           MakeCopy -- TRUE means don't delete original after mirror
    Friend Sub MirrorSelectedBP( _
                        ByVal dpP0 As Point2d, _
                        ByVal dpP1 As Point2d, _
                        ByVal MakeCopy As Boolean)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.MirrorSelected(dpP0.X, dpP0.Y, _
                                            dpP1.X, dpP1.Y, _
                                           MakeCopy)

    End Sub

    'Purpose   : Move selected objects from a known pt to another pt
    '           Inputs:
    '           dpP0 -- start point
    '           dpP1 -- end point
    Friend Sub MoveSelectedBP( _
                 ByVal dpP0 As Point2d, _
                 ByVal dpP1 As Point2d)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.MoveSelected(dpP0.X, dpP0.Y, _
                                            dpP1.X, dpP1.Y)

    End Sub

    ''' <summary>
    ''' Reports whether (PointX, PointY) lies within 0.01 of gdpFirstPoint on both axes. The test is
    ''' a square box, not a circle. For a first point of (5, 3), the point (5.009, 3.009) gives
    ''' DiffX = DiffY = 0.009 and returns True, although the straight distance is about 0.0127. The
    ''' point (5.02, 3) fails on DiffX = 0.02. When the test fails, the function ends without Return
    ''' and yields False, the Boolean default.
    ''' </summary>
    Friend Function PtIntersect(ByVal PointX As Double, ByVal PointY As Double, ByVal gdpFirstPoint As Point2d) As Boolean
        ' Both variables are Double; in VB.NET the As clause covers every name in the list.
        Dim DiffX, DiffY As Double
        DiffX = Math.Abs(PointX - gdpFirstPoint.X)
        DiffY = Math.Abs(PointY - gdpFirstPoint.Y)
        If DiffX < 0.01 And DiffY < 0.01 Then
            Return True
        End If
    End Function

    Friend Sub RotateSelectedBP( _
            ByVal dpP0 As Point2d, _
            ByVal Rotation As Double)

        ' Rotation is passed through unconverted, so the caller must supply the angle in the unit
        ' RotateSelected expects, about centre dpP0.
        gActiveCAD.RotateSelected(dpP0.X, dpP0.Y, Rotation)

    End Sub

    Friend Sub ScaleSelectedBP( _
             ByVal RefPoint As Point2d, _
             ByVal ScalePoint As Point2d)
        Dim bRetVal As Boolean

        bRetVal = gActiveCAD.ScaleSelected(RefPoint.X, RefPoint.Y, ScalePoint.X, ScalePoint.Y)

    End Sub

    'Purpose   : Selects objects within a defined window
    '           Inputs:
    '           dpP0 -- Window start pt
    '           dpP1 -- Window end point
    Friend Sub SelectWindowBP(ByVal dpP0 As Point2d, _
                        ByVal dpP1 As Point2d)
        gActiveCAD.SelectWindow(dpP0.X, dpP0.Y, _
                                dpP1.X, dpP1.Y)

    End Sub

    'Purpose   : Selects objects completely or partially within a defined window
    '           Inputs:
    '           dpP0 -- Window start pt
    '           dpP1 -- Window end point
    Friend Sub SelectCrossingBP( _
                                ByVal dpP0 As Point2d, _
                                ByVal dpP1 As Point2d)
        gActiveCAD.SelectCrossing(dpP0.X, dpP0.Y, _
                                dpP1.X, dpP1.Y)

    End Sub

    ''' <summary>
    ''' Picks at the single point dpP0 in gActiveCAD; the resulting selection is what the wrappers
    ''' calling the Selected control methods act on.
    ''' </summary>
    Friend Sub SelectObjectBP( _
                ByVal dpP0 As Point2d)

        gActiveCAD.SelectObject(dpP0.X, dpP0.Y)
    End Sub

    ''' <summary>
    ''' Counterpart of GetPointBP: writes dpP0 into point Index of entity EHandle, with Index passed
    ''' by value here.
    ''' </summary>
    Friend Sub SetPointBP( _
                ByVal EHandle As Long, _
                ByVal Index As Integer, _
                ByVal dpP0 As Point2d)

        gActiveCAD.SetPoint(EHandle, Index, dpP0.X, dpP0.Y)

    End Sub

    ''' <summary>
    ''' As in DuplicateWithTransformBP, the Point2d carries X and Y scale factors rather than a
    ''' position.
    ''' </summary>
    Friend Sub SetSymbolScaleBP( _
                    ByVal EHandle As Long, _
                    ByVal dpScale As Point2d)

        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.SetSymScale(EHandle, dpScale.X, dpScale.Y)

    End Sub

    ''' <summary>
    ''' Uses SymbolPlace, a different control call from the AddSymbol used by AddSymbolBP, and makes
    ''' no empty-name check.
    ''' </summary>
    Friend Sub SymbolPlaceBP( _
                ByVal SymName As String, _
                ByVal dpP0 As Point2d)
        Dim bRetVal As Boolean
        bRetVal = gActiveCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
    End Sub

    ''' <summary>
    ''' Targets gsDrawFrontCAD whatever gActiveCAD holds. The name check also skips a Nothing name,
    ''' because VB string comparison treats Nothing as equal to an empty string.
    ''' </summary>
    Friend Sub PlaceDrawingSymbolBP( _
               ByVal SymName As String, _
               ByVal dpP0 As Point2d)

        Dim bRetVal As Boolean = False

        If SymName <> "" Then
            bRetVal = gsDrawFrontCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
        End If

    End Sub

    ''' <summary>
    ''' Same as PlaceDrawingSymbolBP but places into gsDrawBackCAD; each of the two controls must be
    ''' assigned before its wrapper runs.
    ''' </summary>
    Friend Sub PlaceBackDrawingSymbolBP( _
              ByVal SymName As String, _
              ByVal dpP0 As Point2d)

        Dim bRetVal As Boolean = False

        If SymName <> "" Then
            bRetVal = gsDrawBackCAD.SymbolPlace(SymName, dpP0.X, dpP0.Y)
        End If

    End Sub

End Module
