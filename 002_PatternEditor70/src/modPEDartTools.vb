' Rebuilds a dart or pleat on the active CAD drawing, replacing the line at glEHandle0 (and, for a
' moved dart point, two more) with new lines that meet at one computed point. Every routine reads
' picked geometry from the globals gdpP0–gdpP4 and glEHandle0–glEHandle2, which must be set first.
' Each then draws through AddLineBP, deselects, redraws, and moves the current user tool into
' glPrevUserTool before setting it to 0. Exceptions are reported through GeneralError with the
' routine's own name.
Imports CADEngine
Imports CADEngine.NET

Module modPEDartTools
    Private iResponse As Integer = 0
    Private sMsg As String

    ''' <summary>
    ''' Joins the dart legs at one point: FindInt takes the pair (gdpP1, gdpP0) and the pair (gdpP2,
    ''' midpoint of gdpP1 and gdpP3). Lines from gdpP1, gdpP2 and gdpP3 to its result replace line
    ''' glEHandle0.
    ''' </summary>
    Friend Sub TrueDart()
        Try
            Dim oCad As CADControl
            Dim dpIntersection, dpMid As modPEStructures.Point2d
            oCad = gActiveCAD
            'Find the intersection point of the darts
            LocateMid(gdpP1, gdpP3, dpMid)
            FindInt(gdpP1, gdpP0, gdpP2, dpMid, dpIntersection)
            'Erase EHandle0 and redraw
            gActiveCAD.SetErased(glEHandle0, True)
            AddLineBP(gdpP1, dpIntersection)
            AddLineBP(gdpP2, dpIntersection)
            AddLineBP(gdpP3, dpIntersection)
            oCad.DeSelectAll()
            gActiveCAD.RedrawTool()
            oCad = Nothing
            'Initialize tool variables
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            frmMain.lblCmd.Text = ""
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the dart point gdpP3 along line glEHandle0 by dDistance using LocatePt. For each of
    ''' the three lines, the end equal to the old dart point is dropped and the other end is joined
    ''' to the new point.
    ''' </summary>
    Friend Sub MoveDartPoint(ByVal dDistance As Double)
        Try
            Dim oCad As CADControl
            Dim dpInt, dpOldPoint, dpEndPt0, dpEndPt1, dpEndPt2 As modPEStructures.Point2d
            Dim dpIdentLn0Pt0, dpIdentLn0Pt1, dpIdentLn1Pt0 As modPEStructures.Point2d
            Dim dpIdentLn1Pt1, dpIdentLn2Pt0, dpIdentLn2Pt1 As modPEStructures.Point2d
            Dim blnReturn As Boolean
            oCad = gActiveCAD
            dpOldPoint.X = gdpP3.X
            dpOldPoint.Y = gdpP3.Y
            'Get the Dart point
            GetPointBP(glEHandle0, 0, dpIdentLn0Pt0)
            GetPointBP(glEHandle0, 1, dpIdentLn0Pt1)
            GetPointBP(glEHandle1, 0, dpIdentLn1Pt0)
            GetPointBP(glEHandle1, 1, dpIdentLn1Pt1)
            GetPointBP(glEHandle2, 0, dpIdentLn2Pt0)
            GetPointBP(glEHandle2, 1, dpIdentLn2Pt1)
            If dpIdentLn0Pt0.X = dpOldPoint.X And dpIdentLn0Pt0.Y = dpOldPoint.Y Then
                dpEndPt0.X = dpIdentLn0Pt1.X
                dpEndPt0.Y = dpIdentLn0Pt1.Y
            ElseIf dpIdentLn0Pt1.X = dpOldPoint.X And dpIdentLn0Pt1.Y = dpOldPoint.Y Then
                dpEndPt0.X = dpIdentLn0Pt0.X
                dpEndPt0.Y = dpIdentLn0Pt0.Y
            Else
                sMsg = My.Resources.str806
                iResponse = CustomBox(sMsg, MsgBoxOk)
                Exit Sub
            End If
            LocatePt(glEHandle0, dpOldPoint, dDistance, dpInt)
            gActiveCAD.SetErased(glEHandle0, True)
            gActiveCAD.SetErased(glEHandle1, True)
            gActiveCAD.SetErased(glEHandle2, True)
            AddLineBP(dpEndPt0, dpInt)
            If dpIdentLn1Pt0.X = dpOldPoint.X And dpIdentLn1Pt0.Y = dpOldPoint.Y Then
                dpEndPt0.X = dpIdentLn1Pt1.X
                dpEndPt0.Y = dpIdentLn1Pt1.Y
            Else
                dpEndPt0.X = dpIdentLn1Pt0.X
                dpEndPt0.Y = dpIdentLn1Pt0.Y
            End If
            AddLineBP(dpEndPt0, dpInt)
            If dpIdentLn2Pt0.X = dpOldPoint.X And dpIdentLn2Pt0.Y = dpOldPoint.Y Then
                dpEndPt0.X = dpIdentLn2Pt1.X
                dpEndPt0.Y = dpIdentLn2Pt1.Y
            Else
                dpEndPt0.X = dpIdentLn2Pt0.X
                dpEndPt0.Y = dpIdentLn2Pt0.Y
            End If
            AddLineBP(dpEndPt0, dpInt)
            blnReturn = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            oCad = Nothing
            'Initialize tool variables
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            frmMain.lblCmd.Text = ""
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds a pleat. FindInt combines (gdpP1, gdpP0) with (midpoint of gdpP2–gdpP4, midpoint of
    ''' gdpP1–gdpP3). Lines from the second midpoint, gdpP1 and gdpP3 to the result then replace
    ''' line glEHandle0.
    ''' </summary>
    Friend Sub TruePleats()
        Try
            Dim oCad As CADControl
            Dim blnReturn As Boolean
            Dim dpMid0, dpMid1, dpInt As modPEStructures.Point2d
            oCad = gActiveCAD
            'Find the intersection point
            LocateMid(gdpP1, gdpP3, dpMid0)
            LocateMid(gdpP2, gdpP4, dpMid1)
            FindInt(gdpP1, gdpP0, dpMid1, dpMid0, dpInt)
            'Erase EHandle0 and redraw
            gActiveCAD.SetErased(glEHandle0, True)
            AddLineBP(dpMid1, dpInt)
            AddLineBP(gdpP1, dpInt)
            AddLineBP(gdpP3, dpInt)
            'Clean up
            blnReturn = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            oCad = Nothing
            'Initialize tool variables
            glPrevUserTool = glCurrUserTool
            glCurrUserTool = 0
            frmMain.lblCmd.Text = ""
        Catch ex As Exception
            Dim strModuleName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(strModuleName, ex)
        End Try
    End Sub

End Module
