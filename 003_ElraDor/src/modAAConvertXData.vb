' Reads and writes the integer XData tags that classify CAD entities, such as mirror lines, bias
' grain lines, copy counts and file markers, so that pattern-building code can mark entities and
' later query them. Slot 5 holds an entity's kind tag: 202, 204, 205, 211 and 212 are written by
' the Set subs and matched by the CheckFor functions. Slot 4 holds the copy count paired with tag
' 205, slot 0 holds the 201 file marker, slot 1 holds 206, and slot 2 holds the body side. The
' layer checks share one sequence: turn preview off, select the layer through a selection filter,
' walk the selection, then clear the filter, deselect, redraw and turn preview back on.
Option Strict Off
Option Explicit On
Imports DevExpress.XtraPrinting
Imports DevExpress.Utils
Imports System.Reflection
Imports CADEngine
Module modAAConvertXData
    ''' <summary>
    ''' Returns True if any entity on the layer carries slot-5 tag 202, the value SetMirrorLineXData
    ''' writes. It also copies that line's two endpoints into the shared gdpP0 and gdpP1, so a
    ''' caller that needs the mirror axis must read those globals right after a True result. When
    ''' nothing matches, the function returns False and leaves gdpP0 and gdpP1 unchanged.
    ''' </summary>
    Friend Function CheckForMirrorLine(ByVal lLayerNum As Long) As Boolean
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData As Long = 0
        Dim lNumEntities As Long = 0
        CheckForMirrorLine = False


        ' Preview is switched off and old selections are cleared before the layer filter is
        ' applied, so that SelectAll picks up only this layer's entities.
        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        ' This makes lLayerNum the active layer and nothing later resets it, so the layer stays
        ' active after the function returns.
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()
        lNumEntities = gActiveCAD.GetSelectionCount()
        ' An empty layer makes FirstSelected return False, so the loop is skipped and the result
        ' stays False.
        bReturnVal = gActiveCAD.FirstSelected(lEHandle)
        Do While bReturnVal
            lXData = gActiveCAD.GetXData(lEHandle, 5)
            'Check to See if Mirror Line XData is Present
            If (lXData = 202) Then
                CheckForMirrorLine = True
                ' Endpoint indexes 0 and 1 are taken from the first matching entity only, because
                ' Exit Do stops the scan.
                GetPointBP(lEHandle, 0, gdpP0)
                GetPointBP(lEHandle, 1, gdpP1)
                Exit Do
            End If
            bReturnVal = gActiveCAD.NextSelected(lEHandle)
        Loop
        ' The filter is cleared before DeSelectAll so that later SelectAll calls elsewhere are no
        ' longer limited to this layer.
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function
    ''' <summary>
    ''' Uses the same layer scan as CheckForMirrorLine but looks for tag 212, the value
    ''' SetFlipOnlyXData writes, and records no points.
    ''' </summary>
    Friend Function CheckForFlipOnly(ByVal lLayerNum As Long) As Boolean
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXdata As Long = 0
        CheckForFlipOnly = False

        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()
        bReturnVal = gActiveCAD.FirstSelected(lEHandle)
        Do While bReturnVal
            lXdata = gActiveCAD.GetXData(lEHandle, 5)
            'Check to See if Flip Only XData is Present
            If (lXdata = 212) Then
                CheckForFlipOnly = True
                Exit Do
            End If
            bReturnVal = gActiveCAD.NextSelected(lEHandle)
        Loop
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function

    ''' <summary>
    ''' Looks for tag 211, the value SetBiasLineXData writes, and stores the matching line's
    ''' endpoints in gdpP0 and gdpP1, exactly as the mirror-line check does.
    ''' </summary>
    Friend Function CheckForBiasGrainLine(ByVal lLayerNum As Long) As Boolean
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData As Long = 0
        Dim lNumEntities As Long = 0
        CheckForBiasGrainLine = False


        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()
        lNumEntities = gActiveCAD.GetSelectionCount()
        bReturnVal = gActiveCAD.FirstSelected(lEHandle)
        Do While bReturnVal
            lXData = gActiveCAD.GetXData(lEHandle, 5)
            'Check to See if Bias Grain Line XData is Present
            If (lXData = 211) Then
                CheckForBiasGrainLine = True
                GetPointBP(lEHandle, 0, gdpP0)
                GetPointBP(lEHandle, 1, gdpP1)
                Exit Do
            End If
            bReturnVal = gActiveCAD.NextSelected(lEHandle)
        Loop
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function

    ''' <summary>
    ''' Looks for tag 204, the value SetDoNotCopyXData writes, and returns only a flag.
    ''' </summary>
    Friend Function CheckForDoNotCopy(ByVal lLayerNum As Long) As Boolean
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData As Long = 0
        Dim lNumEntities As Long = 0
        CheckForDoNotCopy = False

        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()
        lNumEntities = gActiveCAD.GetSelectionCount()

        bReturnVal = gActiveCAD.FirstSelected(lEHandle)
        Do While bReturnVal
            lXData = gActiveCAD.GetXData(lEHandle, 5)
            'Check to See if No Copy XData is Present
            If (lXData = 204) Then
                CheckForDoNotCopy = True
                Exit Do
            End If
            bReturnVal = gActiveCAD.NextSelected(lEHandle)
        Loop
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function

    ''' <summary>
    ''' iNumCopies is written only when a 205-tagged entity is found; otherwise the caller's value
    ''' is left as it was.
    ''' </summary>
    Friend Function CheckForNumCopies(ByVal lLayerNum As Long, ByRef iNumCopies As Long) As Boolean
        'This function looks for the Number of Copies XData on the layer
        'and returns the number of copies when it is found.
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData As Long = 0
        Dim lNumEntities As Long = 0
        CheckForNumCopies = False

        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()
        lNumEntities = gActiveCAD.GetSelectionCount()

        bReturnVal = gActiveCAD.FirstSelected(lEHandle)
        Do While bReturnVal
            lXData = gActiveCAD.GetXData(lEHandle, 5)
            'Check to See if Number of Copies XData is Present
            If (lXData = 205) Then
                CheckForNumCopies = True
                ' Slot 4 is read from the same entity whose slot 5 holds 205, matching the pair
                ' that SetNumCopiesXData writes.
                iNumCopies = gActiveCAD.GetXData(lEHandle, 4)
                Exit Do
            End If
            bReturnVal = gActiveCAD.NextSelected(lEHandle)
        Loop
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Function

    ''' <summary>
    ''' Instead of using the selection, this walks the entities inside the named symbol's definition
    ''' section, then switches back to the entity section before returning.
    ''' </summary>
    Friend Function CheckForGrainLine(ByVal SymHandle As Integer) As Boolean
        'This function is used to look for the grain line in a symbol,
        'if it is found and it is vertical a TRUE flag value will be returned,
        'otherwise a FALSE is returned.
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lLayerNum As Long = -1
        Dim lXData As Long = 0
        Dim iBodySide As Long = 0
        Dim dpP0 As Point2d, dpP1 As Point2d
        Dim sName As String = ""
        Dim bGrainLine As Boolean = False

        'Get the nName directly from the symbol handle value
        sName = gActiveCAD.GetSymbolName(SymHandle)

        ' The symbol name from the handle selects which definition section First and Next will
        ' iterate.
        bReturnVal = gActiveCAD.SetDefSection(sName)
        'Start With the First Entity
        bReturnVal = gActiveCAD.First(lEHandle)


        Do While bReturnVal
            lLayerNum = gActiveCAD.GetLayer(lEHandle)
            lXData = gActiveCAD.GetXData(lEHandle, 5)
            iBodySide = gActiveCAD.GetXData(lEHandle, 0)
            'Check to See if Grain Line XData is Present
            If (lXData = 203) Then
                'If Grain Line is found then get the Points
                GetPointBP(lEHandle, 0, dpP0)
                GetPointBP(lEHandle, 1, dpP1)
                'Check and see if the line is vertical
                If dpP0.X = dpP1.X Then
                    bGrainLine = True
                End If
                ' The scan stops at the first 203-tagged entity even if it is not vertical, so a
                ' later vertical one is never examined.
                Exit Do
            End If
            bReturnVal = gActiveCAD.Next(lEHandle)
        Loop

        'Reset the Entity Section
        bReturnVal = gActiveCAD.SetEntitySection()

        ' SetEntitySection runs before this, so callers return to normal entity iteration whatever
        ' the result.
        CheckForGrainLine = bGrainLine
    End Function

    ''' <summary>
    ''' Writes tag 202 and also recolors the entity, so mirror lines are visible as well as tagged.
    ''' </summary>
    Friend Sub SetMirrorLineXData(lEHandle As Long)
        Dim bReturnVal As Boolean = False

        bReturnVal = gActiveCAD.SetXData(lEHandle, 5, 202)
        'Set Mirror Line Color
        gActiveCAD.SetColor(lEHandle, colMirror)
    End Sub

    ''' <summary>
    ''' Writes tag 211 and applies the bias grain line color.
    ''' </summary>
    Friend Sub SetBiasLineXData(lEHandle As Long)
        Dim bReturnVal As Boolean = False

        bReturnVal = gActiveCAD.SetXData(lEHandle, 5, 211)
        'Set Bias Grain Line Color
        gActiveCAD.SetColor(lEHandle, colBiasGrainline)
    End Sub

    ''' <summary>
    ''' Writes only the tag, so the entity's color is left unchanged.
    ''' </summary>
    Friend Sub SetDoNotCopyXData(lEHandle As Long)
        Dim bReturnVal As Boolean = False

        bReturnVal = gActiveCAD.SetXData(lEHandle, 5, 204)
    End Sub
    Friend Sub SetFlipOnlyXData(lEHandle As Long)
        Dim bReturnVal As Boolean = False

        bReturnVal = gActiveCAD.SetXData(lEHandle, 5, 212)
    End Sub

    ''' <summary>
    ''' Both slots are needed: slot 5 marks the entity as a copy-count carrier and slot 4 holds the
    ''' count that CheckForNumCopies reads back.
    ''' </summary>
    Friend Sub SetNumCopiesXData(lEHandle As Long, iNumCopies As Integer)
        Dim bReturnVal As Boolean = False
        bReturnVal = gActiveCAD.SetXData(lEHandle, 5, 205)
        bReturnVal = gActiveCAD.SetXData(lEHandle, 4, iNumCopies)
    End Sub

    ''' <summary>
    ''' Writes 201 into slot 0, the value IsFileWDFFile searches for.
    ''' </summary>
    Friend Sub SetWDFXData(lEHandle As Long)
        Dim bReturnVal As Boolean = False
        bReturnVal = gActiveCAD.SetXData(lEHandle, 0, 201)
    End Sub
    Friend Sub SetPatternNameXData(lEHandle As Long)
        Dim bReturnVal As Boolean = False

        bReturnVal = gActiveCAD.SetXData(lEHandle, 1, 206)
    End Sub
    ''' <summary>
    ''' Body side lives in slot 2, and GetBodySideXData reads the same slot.
    ''' </summary>
    Friend Sub SetBodySideXData(lEHandle As Long, iBodySide As Integer)
        Dim bReturnVal As Boolean = False
        bReturnVal = gActiveCAD.SetXData(lEHandle, 2, iBodySide)
    End Sub
    Friend Sub GetBodySideXData(lEHandle As Long, ByRef iBodySide As Long)
        Dim bReturnVal As Boolean = False
        iBodySide = gActiveCAD.GetXData(lEHandle, 2)
    End Sub

    ''' <summary>
    ''' Works on the control passed in rather than gActiveCAD, and applies no layer filter. It
    ''' returns True as soon as any selected entity has 201 in slot 0, and False for a drawing with
    ''' no entities.
    ''' </summary>
    Friend Function IsFileWDFFile(ByVal gCAD As CADEngine.NET.CADControl) As Boolean
        Dim bReturnVal As Boolean = False
        Dim lEHandle As Long = -1
        Dim lXData As Long = 0
        Dim lNumEntities As Long = 0
        IsFileWDFFile = False

        gCAD.SetPreviewMode(False)
        bReturnVal = gCAD.DeSelectAll()
        bReturnVal = gCAD.SelectAll()
        bReturnVal = gCAD.FirstSelected(lEHandle)
        Do While bReturnVal
            lXData = gCAD.GetXData(lEHandle, 0)
            'Check to See if WDF File
            If (lXData = 201) Then
                IsFileWDFFile = True
                Exit Do
            End If
            bReturnVal = gCAD.NextSelected(lEHandle)
        Loop

        bReturnVal = gCAD.DeSelectAll()
        gCAD.RedrawTool()
        gCAD.SetPreviewMode(True)
    End Function

End Module
