' Edits selected pattern geometry on the active CAD drawing: rotating it by part of a dart angle,
' shifting or pivoting it for a slash, spreading it across several slash lines, and drawing a
' fold-out from three lines. Picked points gdpP0–gdpP3 and handles glEHandle0–glEHandle2 come in
' through globals, and every change goes through the BP helpers before RedrawTool refreshes the
' view. The repeat-slash path needs a fixed order. GetSlashCount fills gTempEHandles and
' iSlashCount from the selection, BreakSlashLines splits lines and arcs at each slash end, and
' MoveSections shifts what lies right of each slash.
Imports System.Math
Imports CADEngine
Imports CADEngine.NET

Module modPEDesignTools

#Region "Public Variables and Arrays"
    'Index for array EHandles
    Private iSlashCount As Integer
#End Region


    '==============================================================================================================
    '    Dart Transfer Call Function
    '==============================================================================================================
    Friend Sub DartTransfer(ByVal dPercentVal As Double, ByVal iRotateDirection As Integer)
        ' Rotates the selection about gdpP1 by a percentage of the angle CalcAngle gives for
        ' gdpP1, gdpP2, gdpP3. For example, 30 at 50 percent becomes 15, or -15 when
        ' iRotateDirection is 1. With no Try block, errors reach the caller.
        Dim dDartAngle As Double = 0

        'Get the angle of rotation for the percent of the dart
        dDartAngle = CalcAngle(gdpP1, gdpP2, gdpP3)
        ' Dropping the sign makes the turn direction depend only on iRotateDirection, not on how
        ' the three points were ordered.
        If dDartAngle < 0 Then dDartAngle = -dDartAngle

        dDartAngle = (dDartAngle * (dPercentVal / 100))   'get xx% of the calculated angle
        If iRotateDirection = 1 Then dDartAngle = -dDartAngle 'if clockwise then make negative

        RotateSelectedBP(gdpP1, dDartAngle)

        gActiveCAD.RedrawTool()
    End Sub
    '-----------------------------------------------------------------------------------
    Friend Sub SlashMove(ByVal dDistance As Double, ByVal iSlashDirection As Integer)
        ' Shifts the selection along one axis: direction 0 is +Y, 2 is -Y, 1 is +X and 3 is -X. A
        ' distance of 0.5 with direction 3 gives (-0.5, 0); any other direction leaves the offset
        ' at its default.
        Try
            Dim dpOffset As modPEStructures.Point2d
            Dim dpBase As modPEStructures.Point2d

            'Get the distance moved
            If iSlashDirection = 0 Then
                dpOffset.X = 0
                dpOffset.Y = dDistance
            ElseIf iSlashDirection = 2 Then
                dpOffset.X = 0
                dpOffset.Y = -dDistance
            ElseIf iSlashDirection = 1 Then
                dpOffset.X = dDistance
                dpOffset.Y = 0
            ElseIf iSlashDirection = 3 Then
                dpOffset.X = -dDistance
                dpOffset.Y = 0
            End If

            ' dpBase is never assigned, so it keeps its default value when passed with the offset.
            MoveSelectedBP(dpBase, dpOffset)

            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------
    Friend Sub RepeatSlashMove(ByVal dpMaxWin As modPEStructures.Point2d, _
                                    ByVal dpMinWin As modPEStructures.Point2d, _
                                    ByVal dDistance As Double, ByVal iSlashDirection As Integer)
        ' The later two steps read iSlashCount and gTempEHandles set by GetSlashCount, so this
        ' order is required; iSlashDirection is not passed on.
        Try
            GetSlashCount()
            BreakSlashLines()
            MoveSections(dpMaxWin, dpMinWin, dDistance)
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try
    End Sub
    '-----------------------------------------------------------------------------------
    Friend Sub SlashPivot(ByVal dDistance As Double, ByVal iSlashDirection As Integer)
        ' Rotates the selection about gdpP0 by the angle CalcRotationAngle derives from dDistance.
        ' The angle is positive for direction 0 and negated for direction 1; any other direction
        ' calls RotateSelectedBP with 0.
        Dim dRotateAngle As Double = 0
        Try
            If iSlashDirection = 0 Then
                dRotateAngle = CalcRotationAngle(dDistance)
            ElseIf iSlashDirection = 1 Then
                dRotateAngle = CalcRotationAngle(dDistance)
                dRotateAngle = -dRotateAngle
            End If
            'Rotate the geometry about the identifier point(gdpP0)
            RotateSelectedBP(gdpP0, dRotateAngle)
            gActiveCAD.RedrawTool()
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try
    End Sub

    ' ====================================================================
    '      CODE FUNCTIONS
    ' ====================================================================
    Friend Sub CreateFoldOut(ByVal OffsetDist As Double, ByVal iFoldDirection As Integer)
        'create a fold-out to be used as a template for a piece of the garment 
        'folded out flat on the table for cutting

        Dim dpLineStart0, dpLineEnd0, dpLineStart1, dpLineEnd1 As modPEStructures.Point2d
        Dim dpLineStart2, dpLineEnd2 As modPEStructures.Point2d
        Dim dpNewLineStart0, dpNewLineEnd0, dpNewLineEnd1 As modPEStructures.Point2d
        Dim dpBase, dpAxis, dpMid0, dpMid1 As modPEStructures.Point2d
        Dim dAngle32 As Double

        GetPointBP(glEHandle0, 0, dpLineStart0)
        GetPointBP(glEHandle0, 1, dpLineEnd0)
        GetPointBP(glEHandle1, 0, dpLineStart1)
        GetPointBP(glEHandle1, 1, dpLineEnd1)
        GetPointBP(glEHandle2, 0, dpLineStart2)
        GetPointBP(glEHandle2, 1, dpLineEnd2)

        ' Rounding every coordinate to 3 decimals through Single lets the exact equality tests
        ' below treat endpoints that differ only beyond that precision as shared.
        dpLineStart0.X = CSng(Round(dpLineStart0.X, 3))
        dpLineStart0.Y = CSng(Round(dpLineStart0.Y, 3))
        dpLineEnd0.X = CSng(Round(dpLineEnd0.X, 3))
        dpLineEnd0.Y = CSng(Round(dpLineEnd0.Y, 3))
        dpLineStart1.X = CSng(Round(dpLineStart1.X, 3))
        dpLineStart1.Y = CSng(Round(dpLineStart1.Y, 3))
        dpLineEnd1.X = CSng(Round(dpLineEnd1.X, 3))
        dpLineEnd1.Y = CSng(Round(dpLineEnd1.Y, 3))
        dpLineStart2.X = CSng(Round(dpLineStart2.X, 3))
        dpLineStart2.Y = CSng(Round(dpLineStart2.Y, 3))
        dpLineEnd2.X = CSng(Round(dpLineEnd2.X, 3))
        dpLineEnd2.Y = CSng(Round(dpLineEnd2.Y, 3))

        ' Directions 0 and 1 place the reference point dpAxis along X from the shared point,
        ' directions 2 and 3 along Y. Any other value draws nothing and only redraws.
        Select Case iFoldDirection
            Case 0, 1 'Folding down or up
                If dpLineStart1.X = dpLineStart0.X And dpLineStart1.Y = dpLineStart0.Y Then
                    Locate(dpLineStart1, dpLineEnd1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineStart0.X - OffsetDist
                    dpAxis.Y = dpLineStart0.Y
                    dAngle32 = CalcAngle(dpLineStart0, dpMid0, dpAxis)
                    LinePt(dpLineStart0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineStart0, dpBase)
                ElseIf dpLineEnd1.X = dpLineEnd0.X And dpLineEnd1.Y = dpLineEnd0.Y Then
                    Locate(dpLineEnd1, dpLineStart1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineEnd0.X - OffsetDist
                    dpAxis.Y = dpLineEnd0.Y
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid0, dpAxis)
                    LinePt(dpLineEnd0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineEnd0, dpBase)
                ElseIf dpLineStart1.X = dpLineEnd0.X And dpLineStart1.Y = dpLineEnd0.Y Then
                    Locate(dpLineStart1, dpLineEnd1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineEnd0.X - OffsetDist
                    dpAxis.Y = dpLineEnd0.Y
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid0, dpAxis)
                    LinePt(dpLineEnd0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineEnd0, dpBase)
                ElseIf dpLineEnd1.X = dpLineStart0.X And dpLineEnd1.Y = dpLineStart0.Y Then
                    Locate(dpLineEnd1, dpLineStart1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineStart0.X - OffsetDist
                    dpAxis.Y = dpLineStart0.Y
                    dAngle32 = CalcAngle(dpLineStart0, dpMid0, dpAxis)
                    LinePt(dpLineStart0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineStart0, dpBase)
                End If
                If dpLineStart2.X = dpLineStart0.X And dpLineStart2.Y = dpLineStart0.Y Then
                    Locate(dpLineStart2, dpLineEnd2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineStart0.X + OffsetDist
                    dpAxis.Y = dpLineStart0.Y
                    dAngle32 = CalcAngle(dpLineStart0, dpMid1, dpAxis)
                    LinePt(dpLineStart0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    ' Copying dpBase.Y here makes the closing line from dpBase to dpNewLineEnd1
                    ' exactly horizontal.
                    dpNewLineEnd1.Y = dpBase.Y
                    AddLineBP(dpLineStart0, dpNewLineEnd1)
                ElseIf dpLineEnd2.X = dpLineEnd0.X And dpLineEnd2.Y = dpLineEnd0.Y Then
                    Locate(dpLineEnd2, dpLineStart2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineEnd0.X + OffsetDist
                    dpAxis.Y = dpLineEnd0.Y
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid1, dpAxis)
                    LinePt(dpLineEnd0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.Y = dpBase.Y
                    AddLineBP(dpLineEnd0, dpNewLineEnd1)
                ElseIf dpLineStart2.X = dpLineEnd0.X And dpLineStart2.Y = dpLineEnd0.Y Then
                    Locate(dpLineStart2, dpLineEnd2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineEnd0.X + OffsetDist
                    dpAxis.Y = dpLineEnd0.Y
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid1, dpAxis)
                    LinePt(dpLineEnd0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.Y = dpBase.Y
                    AddLineBP(dpLineEnd0, dpNewLineEnd1)
                ElseIf dpLineEnd2.X = dpLineStart0.X And dpLineEnd2.Y = dpLineStart0.Y Then
                    Locate(dpLineEnd2, dpLineStart2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineStart0.X + OffsetDist
                    dpAxis.Y = dpLineStart0.Y
                    dAngle32 = CalcAngle(dpLineStart0, dpMid1, dpAxis)
                    LinePt(dpLineStart0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.Y = dpBase.Y
                    AddLineBP(dpLineStart0, dpNewLineEnd1)
                End If
                AddLineBP(dpBase, dpNewLineEnd1)
            ' Same construction with references at Y minus and Y plus OffsetDist; the second leg
            ' takes dpBase.X so the closing line is vertical.
            Case 2, 3 'Folding left or right
                If dpLineStart1.X = dpLineStart0.X And dpLineStart1.Y = dpLineStart0.Y Then
                    Locate(dpLineStart1, dpLineEnd1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineStart0.X
                    dpAxis.Y = dpLineStart0.Y - OffsetDist
                    dAngle32 = CalcAngle(dpLineStart0, dpMid0, dpAxis)
                    LinePt(dpLineStart0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineStart0, dpBase)
                ElseIf dpLineEnd1.X = dpLineEnd0.X And dpLineEnd1.Y = dpLineEnd0.Y Then
                    Locate(dpLineEnd1, dpLineStart1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineEnd0.X
                    dpAxis.Y = dpLineEnd0.Y - OffsetDist
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid0, dpAxis)
                    LinePt(dpLineEnd0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineEnd0, dpBase)
                ElseIf dpLineStart1.X = dpLineEnd0.X And dpLineStart1.Y = dpLineEnd0.Y Then
                    Locate(dpLineStart1, dpLineEnd1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineEnd0.X
                    dpAxis.Y = dpLineEnd0.Y - OffsetDist
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid0, dpAxis)
                    LinePt(dpLineEnd0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineEnd0, dpBase)
                ElseIf dpLineEnd1.X = dpLineStart0.X And dpLineEnd1.Y = dpLineStart0.Y Then
                    Locate(dpLineEnd1, dpLineStart1, OffsetDist, dpMid0)
                    dpAxis.X = dpLineStart0.X
                    dpAxis.Y = dpLineStart0.Y - OffsetDist
                    dAngle32 = CalcAngle(dpLineStart0, dpMid0, dpAxis)
                    LinePt(dpLineStart0, dpMid0, OffsetDist, dAngle32 * 2, dpBase)
                    AddLineBP(dpLineStart0, dpBase)
                End If
                If dpLineStart2.X = dpLineStart0.X And dpLineStart2.Y = dpLineStart0.Y Then
                    Locate(dpLineStart2, dpLineEnd2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineStart0.X
                    dpAxis.Y = dpLineStart0.Y + OffsetDist
                    dAngle32 = CalcAngle(dpLineStart0, dpMid1, dpAxis)
                    LinePt(dpLineStart0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.X = dpBase.X
                    AddLineBP(dpLineStart0, dpNewLineEnd1)
                ElseIf dpLineEnd2.X = dpLineEnd0.X And dpLineEnd2.Y = dpLineEnd0.Y Then
                    Locate(dpLineEnd2, dpLineStart2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineEnd0.X
                    dpAxis.Y = dpLineEnd0.Y + OffsetDist
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid1, dpAxis)
                    LinePt(dpLineEnd0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.X = dpBase.X
                    AddLineBP(dpLineEnd0, dpNewLineEnd1)
                ElseIf dpLineStart2.X = dpLineEnd0.X And dpLineStart2.Y = dpLineEnd0.Y Then
                    Locate(dpLineStart2, dpLineEnd2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineEnd0.X
                    dpAxis.Y = dpLineEnd0.Y + OffsetDist
                    dAngle32 = CalcAngle(dpLineEnd0, dpMid1, dpAxis)
                    LinePt(dpLineEnd0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.X = dpBase.X
                    AddLineBP(dpLineEnd0, dpNewLineEnd1)
                ElseIf dpLineEnd2.X = dpLineStart0.X And dpLineEnd2.Y = dpLineStart0.Y Then
                    Locate(dpLineEnd2, dpLineStart2, OffsetDist, dpMid1)
                    dpAxis.X = dpLineStart0.X
                    dpAxis.Y = dpLineStart0.Y + OffsetDist
                    dAngle32 = CalcAngle(dpLineStart0, dpMid1, dpAxis)
                    LinePt(dpLineStart0, dpMid1, OffsetDist, dAngle32 * 2, dpNewLineEnd1)
                    dpNewLineEnd1.X = dpBase.X
                    AddLineBP(dpLineStart0, dpNewLineEnd1)
                End If
                AddLineBP(dpBase, dpNewLineEnd1)
        End Select
        gActiveCAD.RedrawTool()
    End Sub
 
    ' ===========================================================
    Friend Sub GetSlashCount()
        ' Makes two walks over the selection: the first only counts, and the second stores the
        ' handle GetCurrentEntity reports at each step.
        Dim lEntity As Long

        ' Counts all entities that should be slashed and stores their handles in gTempEhandles  
        iSlashCount = 0
        Dim lTmpEHandle As Long
        Try
            Dim oCad As CADControl
            Dim blnReturn As Boolean
            Dim ctr As Integer
            oCad = gActiveCAD

            blnReturn = gActiveCAD.First(lEntity)
            blnReturn = gActiveCAD.FirstSelected(lEntity)
            Do Until Not blnReturn
                iSlashCount = iSlashCount + 1
                blnReturn = gActiveCAD.NextSelected(lEntity)
            Loop
            ctr = iSlashCount
            ' Upper bound iSlashCount gives one slot more than the count, and that last slot stays
            ' unused. Without Preserve, earlier handles are discarded; with nothing selected, the
            ' count is 0 and the fill loop does not run.
            ReDim gTempEHandles(iSlashCount)
            If oCad.FirstSelected(lEntity) Then
                ' The second walk stops after iSlashCount steps, so it relies on the selection not
                ' changing since the count.
                For ctr = 0 To iSlashCount - 1
                    blnReturn = gActiveCAD.GetCurrentEntity(lTmpEHandle)
                    gTempEHandles(ctr) = lTmpEHandle
                    blnReturn = gActiveCAD.NextSelected(lEntity)
                Next
            End If
            oCad = Nothing
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try

    End Sub
    ' -----------------------------------------------
    Friend Sub BreakSlashLines()
        Dim blnReturn As Boolean
        Dim ctr0 As Integer
        Dim dBreakptX, dBreakptY As Double
        Dim dpTmpBreak0, dpTmpBreak1 As modPEStructures.Point2d
        Dim dpI, dpT As modPEStructures.Point2d
        Dim lDeepTHandle As Long
        Dim lKind As Long
        Dim oCad As CADControl

        oCad = gActiveCAD

        ' For each slash line, lines and arcs crossing a small box around its start point are
        ' broken there, then the same is done at its end point.
        For ctr0 = 0 To iSlashCount - 1

            GetPointBP(gTempEHandles(ctr0), 0, dpTmpBreak0)
            dBreakptX = dpTmpBreak0.X
            dBreakptY = dpTmpBreak0.Y

            GetPointBP(gTempEHandles(ctr0), 1, dpTmpBreak1)

            'Define the selection window around the starting point and select it 
            'plus any objects that cross that point
            dpI.X = dBreakptX - 1
            dpI.Y = dBreakptY - 1
            dpT.X = dBreakptX + 1
            dpT.Y = dBreakptY + 1
            SelectCrossingBP(dpI, dpT)

            'Find each line in the selected set, and break any lines or arcs at X,Y
            blnReturn = gActiveCAD.First(lDeepTHandle)
            blnReturn = gActiveCAD.FirstSelected(lDeepTHandle)
            Do While blnReturn
                lKind = gActiveCAD.GetKind(lDeepTHandle)
                If lKind = objLines Or lKind = objArcs Then
                    ' The point is passed as both break points; text, points and other kinds in
                    ' the box are skipped.
                    blnReturn = BreakEntityBP(lDeepTHandle, dpTmpBreak0, dpTmpBreak0)
                End If
                blnReturn = gActiveCAD.NextSelected(lDeepTHandle)
            Loop
            ' Clearing the selection between ends keeps the first box's entities out of the second
            ' pass. It also drops the user's selection, which MoveSections does not use.
            blnReturn = gActiveCAD.DeSelectAll()

            dpI.X = dpTmpBreak1.X - 1
            dpI.Y = dpTmpBreak1.Y - 1
            dpT.X = dpTmpBreak1.X + 1
            dpT.Y = dpTmpBreak1.Y + 1
            SelectCrossingBP(dpI, dpT)
            blnReturn = gActiveCAD.First(lDeepTHandle)
            blnReturn = gActiveCAD.FirstSelected(lDeepTHandle)
            Do While blnReturn
                lKind = gActiveCAD.GetKind(lDeepTHandle)
                If lKind = objLines Or lKind = objArcs Then
                    blnReturn = BreakEntityBP(lDeepTHandle, dpTmpBreak1, dpTmpBreak1)
                End If

                blnReturn = gActiveCAD.NextSelected(lDeepTHandle)
            Loop

            blnReturn = gActiveCAD.DeSelectAll()

        Next ctr0

        oCad = Nothing

    End Sub
    ' -----------------------------------------------
    Friend Sub MoveSections(ByVal dpMaxWin As modPEStructures.Point2d, _
                                ByVal dpMinWin As modPEStructures.Point2d, _
                                ByVal dDistance As Double)
        Dim blnReturn As Boolean
        Dim ctr0 As Integer
        Dim dpAv, dpMaxB, dpMinB As modPEStructures.Point2d
        Dim dpMinB2 As modPEStructures.Point2d
        Dim dpOffset As modPEStructures.Point2d
        Dim oCad As CADControl

        oCad = gActiveCAD

        ' Each pass selects what crosses a window from 0.1 past the slash's larger X up to
        ' dpMaxWin and shifts it right by dDistance / iSlashCount. Passes see earlier moves, so
        ' with dDistance 3 and three slashes each pass moves 1, and geometry beyond all three
        ' moves 3.
        For ctr0 = 0 To iSlashCount - 1

            GetPointBP(gTempEHandles(ctr0), 0, dpMaxB)
            GetPointBP(gTempEHandles(ctr0), 1, dpMinB)

            'Use the larger X of the two end points
            If dpMaxB.X > dpMinB.X Then
                dpAv.X = dpMaxB.X
            Else
                dpAv.X = dpMinB.X
            End If
            ' Starting past the larger endpoint X keeps the slash line itself out of its own
            ' window; dpMinWin contributes only its Y.
            dpMinB2.X = dpAv.X + 0.1
            dpMinB2.Y = dpMinWin.Y

            SelectCrossingBP(dpMinB2, dpMaxWin)

            ' dpAv.Y is never assigned, so the move is purely along X. With a count of 0, the loop
            ' never runs and the division is not reached.
            dpOffset.X = dpAv.X + (dDistance / iSlashCount)
            dpOffset.Y = dpAv.Y

            MoveSelectedBP(dpAv, dpOffset)
            blnReturn = gActiveCAD.DeSelectAll()

        Next ctr0
        oCad = Nothing

    End Sub

End Module
