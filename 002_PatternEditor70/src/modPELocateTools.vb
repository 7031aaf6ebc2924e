' Adds points to the active CAD drawing (gActiveCAD) and splits entities there. The tools read
' their inputs from shared globals set before the call: the reference points gdpP0 and gdpP1, the
' entity glEHandle0, the current selection, and for chains the ordered handles in gTempEHandles.
' Kind 1 is measured as a line with LINELENGTH from two points, and kind 8 as an arc with
' LENGTHOFARC from start, middle and end points; LocatePt finds positions along either. Most tools
' end by redrawing and resetting the tool state: glCurrUserTool moves into glPrevUserTool, becomes
' 0, and the command label is cleared.
Option Strict Off
Option Explicit On

Imports CADENGINE

Module modPELocateTools
    ''' <summary>
    ''' Type 0 adds one point at dDistance along one entity or a chain of entities. Type 1 treats
    ''' dDistance as a point count and spreads that many points over glEHandle0. Any other value
    ''' only clears the selection and resets the tool.
    ''' </summary>
    Friend Sub LocatePointTool(ByVal dDistance As Double, ByVal iLocatePointType As Integer)
        Dim dpReturn As Point2d
        Dim iNumPoints As Integer
        Dim iHandleCounter As Integer
        Dim bSuccess As Boolean

        Try
            gdpP0.X = gdpP0.X
            gdpP0.Y = gdpP0.Y

            Select Case iLocatePointType
                Case 0
                    ' The returned count chooses the path: 1 measures on glEHandle0 from gdpP0,
                    ' and more than 1 walks the chain in gTempEHandles.
                    iHandleCounter = GetSortedEntityCounter()
                    If iHandleCounter = 1 Then
                        modPEFunctionCalls.LocatePt(glEHandle0, gdpP0, dDistance, dpReturn)
                    ElseIf iHandleCounter > 1 Then
                        LocatePointOnMultipleObjects(iHandleCounter, dDistance, dpReturn)
                    End If
                    modPEFunctionCalls.AddPointBP(dpReturn)
                    gActiveCAD.DeSelectAll()

                Case 1
                    ' With Option Strict Off the Double is converted implicitly, rounding to the
                    ' nearest integer with halves going to the even value, so 3.0 gives 3 points
                    ' and 2.5 gives 2.
                    iNumPoints = dDistance
                    LocateMultiplePoints(iNumPoints)

            End Select

            bSuccess = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            ' The previous tool is overwritten only while a tool is active, so resetting twice
            ' keeps the last real tool.
            If glCurrUserTool <> 0 Then glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0 : frmMain.lblCmd.Text = ""

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        End Try
    End Sub

    ''' <summary>
    ''' Adds iNumPoints evenly spaced points inside glEHandle0 and leaves the entity itself
    ''' unchanged.
    ''' </summary>
    Friend Sub LocateMultiplePoints(ByVal iNumPoints As Integer)
        Dim dpFirst, dpLast, dpReturn As Point2d
        Dim dLineLength, dSpacing As Double
        Dim i As Integer
        Dim bSuccess As Boolean
        Dim dpCenter, dpStart, dpArcReturn As Point2d
        Dim dRadius, dAng1, dAng2, dAngleSpacing, dHalfAngleSpacing As Double
        Dim dpLast1 As Point2d
        Dim lKind As Long
        Dim lReturnHandle As Long

        Try
            With gActiveCAD
                ' The points divide the entity into one more interval than the requested count.
                ' For example, 3 points on a line of length 8 give 4 intervals of 2, at distances
                ' 2, 4 and 6 from the first end.
                iNumPoints = iNumPoints + 1
                lKind = gActiveCAD.GetKind(glEHandle0)
                ' Segment object into points
                If lKind = 1 Then
                    ' Indexes 0 and 1 are the line's two end points, and spacing runs from index
                    ' 0.
                    GetPointBP(glEHandle0, 0, dpFirst)
                    GetPointBP(glEHandle0, 1, dpLast)
                    dLineLength = LINELENGTH(dpFirst, dpLast)
                    dSpacing = dLineLength / iNumPoints
                    dpReturn = dpFirst
                    For i = 1 To iNumPoints - 1
                        ' dSpacing / dLineLength times the end-to-end difference is one interval
                        ' along the line's direction, added to the previous point on each pass.
                        dpReturn.X = dpReturn.X + dSpacing / dLineLength * (dpLast.X - dpFirst.X)
                        dpReturn.Y = dpReturn.Y + dSpacing / dLineLength * (dpLast.Y - dpFirst.Y)
                        AddPointBP(dpReturn)
                        lReturnHandle = gActiveCAD.GetLastHandle()
                    Next i
                ElseIf lKind = 8 Then
                    GetArcDataBP(dpCenter, dRadius, dAng1, dAng2)
                    ' The angle is split into one step per interval. The walk starts at the point
                    ' at dAng1 on the circle (radians, via Cos and Sin), and each LinePt result
                    ' becomes the start of the next step.
                    dAngleSpacing = dAng2 / iNumPoints
                    dHalfAngleSpacing = dAngleSpacing / 2
                    For i = 1 To iNumPoints
                        If i = 1 Then
                            dpStart.X = dpCenter.X + dRadius * Math.Cos(dAng1)
                            dpStart.Y = dpCenter.Y + dRadius * Math.Sin(dAng1)
                        End If
                        LinePt(dpCenter, dpStart, dRadius, dAngleSpacing, dpArcReturn)
                        LinePt(dpCenter, dpStart, dRadius, dHalfAngleSpacing, dpLast1)
                        AddPointBP(dpArcReturn)
                        dpStart = dpArcReturn
                    Next i
                    ' The loop adds one point per interval, one more than requested. Erasing the
                    ' last one leaves the drawing with the requested count.
                    lReturnHandle = gActiveCAD.GetLastHandle()
                    gActiveCAD.SetCurrentEntity(lReturnHandle)
                    gActiveCAD.SetErased(lReturnHandle, True)
                    gActiveCAD.Draw(lReturnHandle)
                End If
                bSuccess = gActiveCAD.DeSelectAll()
                gActiveCAD.RedrawTool()
            End With
            glPrevUserTool = glCurrUserTool : glCurrUserTool = 0 : frmMain.lblCmd.Text = ""

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the first selected line or arc with iNumPoints pieces of equal length. The original
    ''' is marked erased and new entities are added between division points. dpReturn holds the
    ''' iNumPoints + 1 division points, from the start at index 0 to the end at index iNumPoints.
    ''' </summary>
    Friend Sub SegmentObjects(ByVal iNumPoints As Integer)
        Dim dp2_1, dp2_2, dp2_3 As Point2d
        Dim dpReturn(iNumPoints + 1), dpArcLine(iNumPoints + 1) As Point2d
        Dim lHandle As Long
        Dim dLineLength, dSpacing, dArcLength As Double
        Dim i As Integer
        Dim bSuccess As Boolean
        Dim lKind As Long

        Try
            ' Segment object into points
            bSuccess = gActiveCAD.FirstSelected(lHandle)
            lKind = gActiveCAD.GetKind(lHandle)
            If lKind = 1 Then
                bSuccess = GetPointBP(lHandle, 0, dp2_1)
                bSuccess = GetPointBP(lHandle, 1, dp2_2)
                bSuccess = gActiveCAD.SetErased(lHandle, True)
                dLineLength = LINELENGTH(dp2_1, dp2_2)
                dSpacing = dLineLength / iNumPoints
                dpReturn(0).X = dp2_1.X
                dpReturn(0).Y = dp2_1.Y
                dpReturn(iNumPoints).X = dp2_2.X
                dpReturn(iNumPoints).Y = dp2_2.Y
                dArcLength = dSpacing
                For i = 1 To iNumPoints - 1
                    bSuccess = modPEFunctionCalls.LocatePt(lHandle, dp2_1, dArcLength, dpReturn(i))
                    dArcLength = dArcLength + dSpacing
                Next i
                For i = 0 To iNumPoints - 1
                    ' Consecutive division points bound each new line, so neighbouring pieces
                    ' share endpoints and the chain stays connected.
                    gActiveCAD.AddLine(dpReturn(i).X, dpReturn(i).Y, dpReturn(i + 1).X, dpReturn(i + 1).Y)
                Next i
            ElseIf lKind = 8 Then
                bSuccess = GetPointBP(lHandle, 0, dp2_1)
                bSuccess = GetPointBP(lHandle, 1, dp2_2)
                bSuccess = GetPointBP(lHandle, 2, dp2_3)
                bSuccess = gActiveCAD.SetErased(lHandle, True)
                ' Arc points are read as start (0), middle (1) and end (2), matching the argument
                ' order of LENGTHOFARC.
                dLineLength = LENGTHOFARC(dp2_1, dp2_2, dp2_3)
                dSpacing = dLineLength / iNumPoints
                dpReturn(0).X = dp2_1.X
                dpReturn(0).Y = dp2_1.Y
                dpReturn(iNumPoints).X = dp2_3.X
                dpReturn(iNumPoints).Y = dp2_3.Y
                ' Each new arc needs a third point to pass through: dpArcLine(i + 1) lies 0.125
                ' short of the end of piece i along the original arc. The last piece's point is
                ' located from the end point, because no loop pass fills index iNumPoints.
                bSuccess = modPEFunctionCalls.LocatePt(lHandle, dp2_3, 0.125, dpArcLine(iNumPoints))
                dArcLength = dSpacing
                For i = 1 To iNumPoints - 1
                    bSuccess = modPEFunctionCalls.LocatePt(lHandle, dp2_1, dArcLength, dpReturn(i))
                    bSuccess = modPEFunctionCalls.LocatePt(lHandle, dp2_1, dArcLength - 0.125, dpArcLine(i))
                    dArcLength = dArcLength + dSpacing
                Next i
                For i = 0 To iNumPoints - 1
                    ' Each arc runs from division point i through dpArcLine(i + 1) to division
                    ' point i + 1.
                    gActiveCAD.AddArc(dpReturn(i).X, dpReturn(i).Y, dpArcLine(i + 1).X, dpArcLine(i + 1).Y, dpReturn(i + 1).X, dpReturn(i + 1).Y)
                Next i
            End If
            bSuccess = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            glPrevUserTool = glCurrUserTool : glCurrUserTool = 0 : frmMain.lblCmd.Text = ""

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the point dDistance along a chain of iCount connected entities in gTempEHandles,
    ''' starting from gdpP0, and returns it in dpReturn.
    ''' </summary>
    Friend Sub LocatePointOnMultipleObjects(ByVal iCount As Integer, ByVal dDistance As Double, ByRef dpReturn As Point2d)
        Dim dpLastPoint As Point2d
        Dim NewDistance As Double = dDistance
        Dim lKind As Long
        Dim dpFirst, dpSecond, dpBulge As Point2d
        Dim i As Integer
        Dim dLength As Double
        Dim iDirection As Short

        dpLastPoint.X = gdpP0.X
        dpLastPoint.Y = gdpP0.Y
        'Determine the point order
        lKind = gActiveCAD.GetKind(gTempEHandles(0))
        If lKind = 1 Then
            modPEFunctionCalls.GetPointBP(gTempEHandles(0), 0, dpFirst)
            modPEFunctionCalls.GetPointBP(gTempEHandles(0), 1, dpSecond)
        ElseIf lKind = 8 Then
            modPEFunctionCalls.GetPointBP(gTempEHandles(0), 0, dpFirst)
            modPEFunctionCalls.GetPointBP(gTempEHandles(0), 1, dpBulge)
            modPEFunctionCalls.GetPointBP(gTempEHandles(0), 2, dpSecond)
        End If
        ' gdpP0 must match an end of the first entity (walk forward, direction 1) or of the last
        ' entity (walk backward, direction 2) to 3 decimal places; rounding makes 10.0004 and
        ' 9.9996 equal. If neither matches, iDirection stays 0, no walk happens, and the point is
        ' located on gTempEHandles(0).
        If CDbl(System.Math.Round(dpFirst.X, 3)) = CDbl(System.Math.Round(gdpP0.X, 3)) And CDbl(System.Math.Round(dpFirst.Y, 3)) = CDbl(System.Math.Round(gdpP0.Y, 3)) Then
            iDirection = 1
        ElseIf CDbl(System.Math.Round(dpSecond.X, 3)) = CDbl(System.Math.Round(gdpP0.X, 3)) And CDbl(System.Math.Round(dpSecond.Y, 3)) = CDbl(System.Math.Round(gdpP0.Y, 3)) Then
            iDirection = 1
        Else
            lKind = gActiveCAD.GetKind(gTempEHandles(iCount - 1))
            If lKind = 1 Then
                modPEFunctionCalls.GetPointBP(gTempEHandles(iCount - 1), 0, dpFirst)
                modPEFunctionCalls.GetPointBP(gTempEHandles(iCount - 1), 1, dpSecond)
            ElseIf lKind = 8 Then
                modPEFunctionCalls.GetPointBP(gTempEHandles(iCount - 1), 0, dpFirst)
                modPEFunctionCalls.GetPointBP(gTempEHandles(iCount - 1), 1, dpBulge)
                modPEFunctionCalls.GetPointBP(gTempEHandles(iCount - 1), 2, dpSecond)
            End If
            If CDbl(System.Math.Round(dpFirst.X, 3)) = CDbl(System.Math.Round(gdpP0.X, 3)) And CDbl(System.Math.Round(dpFirst.Y, 3)) = CDbl(System.Math.Round(gdpP0.Y, 3)) Then
                iDirection = 2
            ElseIf CDbl(System.Math.Round(dpSecond.X, 3)) = CDbl(System.Math.Round(gdpP0.X, 3)) And CDbl(System.Math.Round(dpSecond.Y, 3)) = CDbl(System.Math.Round(gdpP0.Y, 3)) Then
                iDirection = 2
            End If
        End If
        Select Case iDirection
            Case 1
                For i = 0 To iCount - 1
                    lKind = gActiveCAD.GetKind(gTempEHandles(i))
                    If lKind = 1 Then
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 0, dpFirst)
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 1, dpSecond)
                        dLength = LINELENGTH(dpFirst, dpSecond)
                    ElseIf lKind = 8 Then
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 0, dpFirst)
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 2, dpSecond)
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 1, dpBulge)
                        dLength = LENGTHOFARC(dpFirst, dpBulge, dpSecond)
                    End If
                    ' Stopping on the last index keeps i valid for LocatePt below. Any distance
                    ' left over is measured on the last entity, even if it exceeds that entity's
                    ' length.
                    If i = iCount - 1 Then Exit For
                    ' While the remaining distance is strictly greater than the entity's length,
                    ' the walk moves dpLastPoint to the far end and subtracts the length. With
                    ' lengths 5, 4 and 6 and dDistance 12, it passes the first two (12 − 5 − 4 =
                    ' 3) and locates 3 along the third. A distance exactly equal to a length stays
                    ' on that entity.
                    Select Case NewDistance
                        Case Is > dLength
                            ' The far end is whichever endpoint does not match the current point,
                            ' so entities may be stored in either orientation.
                            If CDbl(System.Math.Round(dpFirst.X, 3)) = CDbl(System.Math.Round(dpLastPoint.X, 3)) And CDbl(System.Math.Round(dpFirst.Y, 3)) = CDbl(System.Math.Round(dpLastPoint.Y, 3)) Then
                                dpLastPoint.X = dpSecond.X
                                dpLastPoint.Y = dpSecond.Y
                            Else
                                dpLastPoint.X = dpFirst.X
                                dpLastPoint.Y = dpFirst.Y
                            End If
                            NewDistance = NewDistance - dLength
                        Case Else
                            Exit For
                    End Select
                Next i
            Case 2
                For i = iCount - 1 To 0 Step -1
                    lKind = gActiveCAD.GetKind(gTempEHandles(i))
                    If lKind = 1 Then
                        ' When walking backward, each entity's endpoint indexes are read in
                        ' reverse so that dpFirst is the end met first.
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 1, dpFirst)
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 0, dpSecond)
                        dLength = LINELENGTH(dpFirst, dpSecond)
                    ElseIf lKind = 8 Then
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 2, dpFirst)
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 0, dpSecond)
                        modPEFunctionCalls.GetPointBP(gTempEHandles(i), 1, dpBulge)
                        dLength = LENGTHOFARC(dpFirst, dpBulge, dpSecond)
                    End If
                    If i = 0 Then Exit For
                    Select Case NewDistance
                        Case Is > dLength
                            If CDbl(System.Math.Round(dpFirst.X, 3)) = CDbl(System.Math.Round(dpLastPoint.X, 3)) And CDbl(System.Math.Round(dpFirst.Y, 3)) = CDbl(System.Math.Round(dpLastPoint.Y, 3)) Then
                                dpLastPoint.X = dpSecond.X
                                dpLastPoint.Y = dpSecond.Y
                            Else
                                dpLastPoint.X = dpFirst.X
                                dpLastPoint.Y = dpFirst.Y
                            End If
                            NewDistance = NewDistance - dLength
                        Case Else
                            Exit For
                    End Select
                Next i
        End Select
        ' i is the entity where the walk stopped, and NewDistance is the remainder measured from
        ' dpLastPoint on it.
        modPEFunctionCalls.LocatePt(gTempEHandles(i), dpLastPoint, NewDistance, dpReturn)
        ' Only tool code 2150 keeps the reached entity, its starting point and the remaining
        ' distance in glEHandle0, gdpP1 and gdNTDist for later calls.
        If glCurrUserTool = 2150 Then
            gdpP1.X = dpLastPoint.X
            gdpP1.Y = dpLastPoint.Y
            glEHandle0 = gTempEHandles(i)
            gdNTDist = NewDistance
        End If
        glPrevUserTool = glCurrUserTool : glCurrUserTool = 0 : frmMain.lblCmd.Text = ""
    End Sub

    ''' <summary>
    ''' Adds a point at half the first selected entity's length, measured from its point 0; for
    ''' example, length 10 places the point 5 from that end. dp_nt_1 serves as both the start and
    ''' the result of LocatePt.
    ''' </summary>
    Friend Sub LocateMidPoint()
        Dim bSuccess As Boolean
        Dim lReturn As Long
        Dim dp2_1 As Double
        Dim dp_nt_1 As Point2d

        Try
            bSuccess = gActiveCAD.FirstSelected(lReturn)
            modPEFunctionCalls.GetPointBP(lReturn, 0, dp_nt_1)
            bSuccess = gActiveCAD.EntityLength(lReturn, dp2_1)
            bSuccess = modPEFunctionCalls.LocatePt(lReturn, dp_nt_1, dp2_1 / 2, dp_nt_1)
            modPEFunctionCalls.AddPointBP(dp_nt_1)
            bSuccess = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            glPrevUserTool = glCurrUserTool : glCurrUserTool = 0 : frmMain.lblCmd.Text = ""

        Catch excep As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, excep)
        End Try
    End Sub

    ''' <summary>
    ''' Adds the midpoint of gdpP0 and gdpP1 using the internal-line layer and colour, then sets the
    ''' layer and colour back to Obj's values so later entities use those again.
    ''' </summary>
    Friend Sub SnapMidTwoPts()
        Dim dpReturn As Point2d

        gActiveCAD.SetLayer(-1, lyInternalLine)
        gActiveCAD.SetColor(-1, colInternalLine)
        LocateMid(gdpP0, gdpP1, dpReturn)
        AddPointBP(dpReturn)
        gActiveCAD.SetLayer(-1, Obj.Layer)
        gActiveCAD.SetColor(-1, Obj.Color)

        gActiveCAD.RedrawTool()
        glPrevUserTool = glCurrUserTool : glCurrUserTool = 0 : frmMain.lblCmd.Text = ""
    End Sub

End Module
