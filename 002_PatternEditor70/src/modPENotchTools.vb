' Draws notch marks (slit, T, V, U and castle shapes) as lines and an arc in the active CAD
' drawing, and wraps each finished notch in its own numbered symbol. Each routine follows the same
' path: it switches to the notch's layer and the notch colour, places base points by passing
' glEHandle0, gdpP0, NtDist and NtDist + NDepth to LocatePt, adds the entities and marks each one
' selected, and tags the first entity with a notch-type value in extended data slot 5. It then
' creates a symbol at the notch's base point and restores Obj's layer and colour. The globals
' glEHandle0 and gdpP0 are read, not set, here, so they have to hold the right values before a
' call. Option Compare Text makes the InStr name checks ignore case.
Option Compare Text

Imports CADEngine.NET
Imports System.Reflection

Module modPENotchTools

#Region "DRAW NOTCHES"

    ''' <summary>
    ''' Draws a single line for a slit notch, placed from the point at NtDist. Errors go to
    ''' GeneralError with this method's name, and an exception skips the layer and colour restore at
    ''' the end.
    ''' </summary>
    Friend Sub DrawSlitNotch(ByVal NDepth As Double, _
                          ByVal NtDist As Double)
        Try
            With gActiveCAD
                gActiveCAD.SetLayer(-1&, lyVSlitNotch)
                gActiveCAD.SetColor(-1&, colNotches)
                Dim p2, p3 As Point2d
                Dim EHandle As Long
                Dim SDName As String

                'RIGHT SIDE
                LocatePt(glEHandle0, gdpP0, NtDist, p2)
                ' This first p3 is provisional: LinePt derives the final p3 from p2, this p3,
                ' NDepth and gdRAngle, and overwrites it.
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, p3)
                LinePt(p2, p3, NDepth, gdRAngle, p3)
                AddLineBP(p2, p3)
                Dim Bool As Boolean
                ' Last hands back the handle of the line just added; making it current and
                ' selected means the notch's pieces are selected together by the time SymbolCreate
                ' runs.
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)
                Dim XVal As Integer = XDataVSlitNotch
                ' Only this first line carries the notch-type tag in slot 5; in the multi-piece
                ' notches below, the other pieces are left untagged as well.
                Bool = gActiveCAD.SetXData(EHandle, 5, XVal)

                'CREATE SYMBOL CONTAINING NOTCH
                Dim symbolCount As Integer = .GetSymbolDefinitionCount
                Dim NewSDArray(symbolCount) As String
                Dim S As Integer
                Dim Index As Integer
                Dim SD As String = .GetFirstSymbolDefName()
                ' Walks the definitions with GetFirstSymbolDefName and GetNextSymbolDefName,
                ' counting names that contain "Slit" in any case. With no definitions the loop is
                ' skipped and Index stays 0. Example: existing Slit0 and Slit1 give Index 2, so
                ' the new symbol is Slit2.
                For S = 0 To symbolCount - 1
                    Dim Pos As Integer = InStr(1, SD, "Slit")
                    If Pos > 0 Then
                        Index += 1
                    End If
                    SD = .GetNextSymbolDefName()
                Next S
                SDName = "Slit" & CStr(Index)

                ' The symbol is anchored at p2, the point at NtDist, and its definition is flagged
                ' not to be exploded.
                Bool = gActiveCAD.SymbolCreate(SDName, p2.X, p2.Y)
                gActiveCAD.SetDoNotExplodeDef(SDName, True)
                .RedrawTool()
                ' Restores Obj's layer and colour, undoing the switch made at the top.
                gActiveCAD.SetLayer(-1&, Obj.Layer)
                gActiveCAD.SetColor(-1&, Obj.Color)

            End With
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a T: a stem from p3 to p4, plus a crossbar of width NWidth through the stem's far end
    ''' p4.
    ''' </summary>
    Friend Sub DrawTNotch(ByVal NDepth As Double, _
                          ByVal NWidth As Double, _
                          ByVal NtDist As Double)
        Try
            With gActiveCAD
                gActiveCAD.SetLayer(-1&, lyTNotch)
                gActiveCAD.SetColor(-1&, colNotches)
                Dim p1, p2, p3, p4 As Point2d
                Dim EHandle As Long
                Dim SDName As String

                'RIGHT SIDE
                LocatePt(glEHandle0, gdpP0, NtDist, p3)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, p4)
                LinePt(p3, p4, NDepth, gdRAngle, p4)
                AddLineBP(p3, p4)
                Dim Bool As Boolean
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)
                Dim XVal As Integer = XDataTNotch
                Bool = gActiveCAD.SetXData(EHandle, 5, XVal)

                'LEFT SIDE
                LinePt(p4, p3, NDepth, gdRAngle, p1)
                Locate(p4, p1, NWidth / 2, p2)
                Locate(p2, p4, NWidth, p1)
                AddLineBP(p1, p2)
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)

                'CREATE SYMBOL CONTAINING NOTCH
                Dim symbolCount As Integer = .GetSymbolDefinitionCount
                Dim NewSDArray(symbolCount) As String
                Dim S As Integer
                Dim Index As Integer
                Dim SD As String = .GetFirstSymbolDefName()
                ' This is the same counting as in the slit notch, using "TNotch"; for example, one
                ' existing TNotch0 makes this symbol TNotch1.
                For S = 0 To symbolCount - 1
                    Dim Pos As Integer = InStr(1, SD, "TNotch")
                    If Pos > 0 Then
                        Index += 1
                    End If
                    SD = .GetNextSymbolDefName
                Next S

                SDName = "TNotch" & CStr(Index)
                ' Anchored at p3, the stem's start.
                Bool = gActiveCAD.SymbolCreate(SDName, p3.X, p3.Y)
                gActiveCAD.SetDoNotExplodeDef(SDName, True)
                .RedrawTool()
                gActiveCAD.SetLayer(-1&, Obj.Layer)
                gActiveCAD.SetColor(-1&, Obj.Color)

            End With
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a V from two lines meeting at the tip p4, with their open ends p1 and p2 NWidth apart
    ''' around p3. It reuses the slit notch's layer and tags with XDataNotch.
    ''' </summary>
    Friend Sub DrawVNotch(ByVal NDepth As Double, _
                         ByVal NWidth As Double, _
                         ByVal NtDist As Double)
        Try
            With gActiveCAD
                gActiveCAD.SetLayer(-1&, lyVSlitNotch)
                gActiveCAD.SetColor(-1&, colNotches)
                Dim p1, p2, p3, p4 As Point2d
                Dim EHandle As Long
                Dim SDName As String

                'RIGHT SIDE
                LocatePt(glEHandle0, gdpP0, NtDist, p3)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, p4)
                ' p1 and p2 are measured from the first p4, before LinePt replaces it two lines
                ' down, so moving LinePt above these calls would change where the open ends fall.
                ' Example: with NWidth 0.4, p1 is 0.2 from p3 toward p4 and p2 is 0.4 from p1 back
                ' through p3.
                Locate(p3, p4, NWidth / 2, p1)
                Locate(p1, p3, NWidth, p2)
                LinePt(p3, p4, NDepth, gdRAngle, p4)
                AddLineBP(p1, p4)
                Dim Bool As Boolean
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)
                Dim XVal As Integer = XDataNotch
                Bool = gActiveCAD.SetXData(EHandle, 5, XVal)

                'LEFT SIDE
                AddLineBP(p2, p4)
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)

                'CREATE SYMBOL CONTAINING NOTCH
                Dim symbolCount As Integer = .GetSymbolDefinitionCount
                Dim NewSDArray(symbolCount) As String
                Dim S As Integer
                Dim Index As Integer
                Dim SD As String = .GetFirstSymbolDefName()
                For S = 0 To symbolCount - 1
                    ' Counts names containing "VNotch" in any case, so the new symbol takes the
                    ' next number.
                    Dim Pos As Integer = InStr(1, SD, "VNotch")
                    If Pos > 0 Then
                        Index += 1
                    End If
                    SD = .GetNextSymbolDefName
                Next S

                SDName = "VNotch" & CStr(Index)
                Bool = gActiveCAD.SymbolCreate(SDName, p3.X, p3.Y)
                gActiveCAD.SetDoNotExplodeDef(SDName, True)
                .RedrawTool()
                gActiveCAD.SetLayer(-1&, Obj.Layer)
                gActiveCAD.SetColor(-1&, Obj.Color)

            End With
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a U: two sides, p1 to p4 and p2 to p3, joined by an arc from p1 through p7 to p2.
    ''' </summary>
    Friend Sub DrawUNotch(ByVal NDepth As Double, _
                         ByVal NWidth As Double, _
                         ByVal NtDist As Double)
        Try
            With gActiveCAD
                gActiveCAD.SetLayer(-1&, lyUNotch)
                gActiveCAD.SetColor(-1&, colNotches)
                Dim p1, p2, p3, p4, p5, p6, p7 As Point2d
                Dim EHandle As Long
                Dim SDName As String

                'RIGHT SIDE
                LocatePt(glEHandle0, gdpP0, NtDist, p5)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, p6)
                Locate(p5, p6, NWidth / 2, p3)
                Locate(p3, p5, NWidth, p4)
                LinePt(p5, p6, NDepth, gdRAngle, p6)
                ' p7 is measured NDepth + 0.1 from p5 toward the final p6, giving the arc a middle
                ' point farther out than the distance NDepth.
                Locate(p5, p6, NDepth + 0.1, p7)

                'LEFT SIDE
                LinePt(p6, p5, NDepth, gdRAngle, p1)
                Locate(p6, p1, NWidth / 2, p2)
                Locate(p2, p6, NWidth, p1)
                AddLineBP(p1, p4)
                Dim Bool As Boolean
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)
                ' XDataUNotch is passed directly instead of through a local, with the same tagging
                ' effect as the other routines.
                Bool = gActiveCAD.SetXData(EHandle, 5, XDataUNotch)

                AddLineBP(p2, p3)
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)

                ' The arc is added last, so Last returns its handle, and it is selected along with
                ' both sides before the symbol is made.
                AddArcBP(p1, p7, p2)
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)

                'CREATE SYMBOL CONTAINING NOTCH
                Dim symbolCount As Integer = .GetSymbolDefinitionCount
                Dim NewSDArray(symbolCount) As String
                Dim S As Integer
                Dim Index As Integer
                Dim SD As String = .GetFirstSymbolDefName()
                For S = 0 To symbolCount - 1
                    Dim Pos As Integer = InStr(1, SD, "UNotch")
                    If Pos > 0 Then
                        Index += 1
                    End If
                    SD = .GetNextSymbolDefName
                Next S

                SDName = "UNotch" & CStr(Index)
                Bool = gActiveCAD.SymbolCreate(SDName, p5.X, p5.Y)
                gActiveCAD.SetDoNotExplodeDef(SDName, True)
                .RedrawTool()
                gActiveCAD.SetLayer(-1&, Obj.Layer)
                gActiveCAD.SetColor(-1&, Obj.Color)

            End With
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the U notch's point layout but closes the end with a straight line from p1 to p2 in
    ''' place of the arc.
    ''' </summary>
    Friend Sub DrawCastleNotch(ByVal NDepth As Double, _
                         ByVal NWidth As Double, _
                         ByVal NtDist As Double)
        Try
            With gActiveCAD
                gActiveCAD.SetLayer(-1&, lyCastleNotch)
                gActiveCAD.SetColor(-1&, colNotches)
                Dim p1, p2, p3, p4, p5, p6 As Point2d
                Dim EHandle As Long
                Dim SDName As String

                'RIGHT SIDE
                LocatePt(glEHandle0, gdpP0, NtDist, p5)
                LocatePt(glEHandle0, gdpP0, NtDist + NDepth, p6)
                Locate(p5, p6, NWidth / 2, p3)
                Locate(p3, p5, NWidth, p4)
                LinePt(p5, p6, NDepth, gdRAngle, p6)

                'LEFT SIDE
                LinePt(p6, p5, NDepth, gdRAngle, p1)
                Locate(p6, p1, NWidth / 2, p2)
                Locate(p2, p6, NWidth, p1)
                AddLineBP(p1, p4)
                Dim Bool As Boolean
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)
                Dim XVal As Integer = XDataCastleNotch
                Bool = gActiveCAD.SetXData(EHandle, 5, XVal)

                AddLineBP(p2, p3)
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)

                ' Added last, so EHandle still holds this closing line's handle after the naming
                ' loop.
                AddLineBP(p1, p2)
                Bool = gActiveCAD.Last(EHandle)
                Bool = gActiveCAD.SetCurrentEntity(EHandle)
                Bool = gActiveCAD.SetSelected(EHandle, True)

                'CREATE SYMBOL CONTAINING NOTCH
                Dim symbolCount As Integer = .GetSymbolDefinitionCount
                Dim NewSDArray(symbolCount) As String
                Dim S As Integer
                Dim Index As Integer
                Dim SD As String = .GetFirstSymbolDefName()
                For S = 0 To symbolCount - 1
                    Dim Pos As Integer = InStr(1, SD, "Castle")
                    If Pos > 0 Then
                        Index += 1
                    End If
                    SD = .GetNextSymbolDefName()
                Next S

                SDName = "Castle" & CStr(Index)

                Bool = gActiveCAD.SymbolCreate(SDName, p5.X, p5.Y)
                gActiveCAD.SetDoNotExplodeDef(SDName, True)
                .RedrawTool()
                gActiveCAD.SetLayer(-1&, Obj.Layer)
                gActiveCAD.SetColor(-1&, Obj.Color)
                ' Reselects the p1 to p2 line by the handle kept in EHandle once the symbol
                ' exists, then redraws a second time.
                Bool = gActiveCAD.SetSelected(EHandle, True)
                .RedrawTool()

            End With
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

#End Region

End Module
