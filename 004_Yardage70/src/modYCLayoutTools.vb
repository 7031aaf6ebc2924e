' Changes the symbols in the active CAD drawing's current selection. It can mirror them vertically
' or horizontally by negating one axis of each symbol's scale, copy them beside themselves, or
' rotate them by an angle. Each routine walks the selection with FirstSelected and NextSelected
' through one shared index, acts only on symbol entities, and redraws once after the loop. Copy
' and rotate also set glCurrUserTool back to gUser.NoTool. Errors go to GeneralError with the
' routine's name.
Imports CADEngineCameo.NET
Imports SPR
Imports System.Reflection
Imports Yardage70.modYCGlobals
Imports Yardage70.modYCStructures


Module modYCLayoutTools

    ''' <summary>
    ''' Mirrors each selected symbol top to bottom by negating the Y scale. For example, a scale of
    ''' (1, 1) becomes (1, -1), and a second call restores (1, 1).
    ''' </summary>
    Friend Sub FlipVertical()

        Dim iKind As Long = -1
        Dim ptSS As Point2d = New Point2d
        Dim bRc As Boolean = False
        Dim lIndex As Long = -1

        Try

            bRc = gActiveCAD.First(lIndex)

            ' FirstSelected fills lIndex and NextSelected advances it, until bRc turns False. An
            ' empty selection goes straight to the redraw.
            bRc = gActiveCAD.FirstSelected(lIndex)

            While bRc

                iKind = gActiveCAD.GetKind(lIndex)

                If iKind = KindOf.kSymbol Then

                    ' Both scale components are read so that X is written back unchanged while
                    ' only Y flips.
                    bRc = gActiveCAD.GetSymScale(lIndex, ptSS.X, ptSS.Y)
                    ptSS.Y = -ptSS.Y
                    SetSymbolScaleBP(lIndex, ptSS)

                End If

                bRc = gActiveCAD.NextSelected(lIndex)

            End While

            gActiveCAD.RedrawTool()

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Mirrors each selected symbol left to right.
    ''' </summary>
    Friend Sub FlipHorizontal()

        Dim iKind As Long = -1
        Dim ptSS As Point2d = New Point2d
        Dim bRc As Boolean = False
        Dim lIndex As Long = -1

        Try

            bRc = gActiveCAD.First(lIndex)

            bRc = gActiveCAD.FirstSelected(lIndex)

            While bRc

                iKind = gActiveCAD.GetKind(lIndex)

                If iKind = KindOf.kSymbol Then

                    bRc = gActiveCAD.GetSymScale(lIndex, ptSS.X, ptSS.Y)

                    ptSS.X = -ptSS.X

                    SetSymbolScaleBP(lIndex, ptSS)

                End If

                bRc = gActiveCAD.NextSelected(lIndex)

            End While

            gActiveCAD.RedrawTool()

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Copies each selected symbol with CopySelectedBP, aiming 5 drawing units to the right of its
    ''' computed center. For example, a center at (10, 4) gives a target of (15, 4).
    ''' </summary>
    Friend Sub CopyPattern()

        Dim iKind As Long = -1
        Dim lIndex As Long = -1
        Dim bRc As Boolean = False
        Dim ptCenter As Point2d = New Point2d
        Dim ptNew As Point2d = New Point2d

        Try

            bRc = gActiveCAD.First(lIndex)

            bRc = gActiveCAD.FirstSelected(lIndex)

            While bRc

                iKind = gActiveCAD.GetKind(lIndex)

                ' The center is computed for every selected entity, but only symbols are copied.
                bRc = gActiveCAD.ComputeCenter(lIndex, ptCenter.X, ptCenter.Y)

                ptNew.X = ptCenter.X + 5
                ptNew.Y = ptCenter.Y

                If iKind = KindOf.kSymbol Then

                    Call CopySelectedBP(ptCenter, ptNew, 1)

                End If

                bRc = gActiveCAD.NextSelected(lIndex)

            End While

            gActiveCAD.RedrawTool()
            glCurrUserTool = gUser.NoTool

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Adds dAngle, passed through DEG2RAD, to each selected symbol's stored angle, so repeated
    ''' calls add up instead of replacing the angle.
    ''' </summary>
    Friend Sub RotatePattern(dAngle As Double)

        Dim iKind As Long = -1
        Dim dRotationAngle As Double = 0
        Dim lIndex As Long = -1
        Dim bRc As Boolean = False


        Try

            ReDim gaScaledDxf(0)

            bRc = gActiveCAD.First(lIndex)

            bRc = gActiveCAD.FirstSelected(lIndex)

            While bRc

                iKind = gActiveCAD.GetKind(lIndex)

                If iKind = KindOf.kSymbol Then

                    dRotationAngle = gActiveCAD.GetSymAngle(lIndex)

                    ' Example: a stored 0.5 plus DEG2RAD(90), about 1.5708, gives about 2.0708.
                    dRotationAngle = dRotationAngle + DEG2RAD(dAngle)

                    bRc = gActiveCAD.SetSymAngle(lIndex, dRotationAngle)

                End If

                bRc = gActiveCAD.NextSelected(lIndex)

            End While

            gActiveCAD.RedrawTool()
            glCurrUserTool = gUser.NoTool

        Catch ex As Exception

            Dim sProcName As String = MethodBase.GetCurrentMethod().Name

            Call GeneralError(sProcName, ex)

        End Try

    End Sub

End Module
