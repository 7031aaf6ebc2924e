Imports Microsoft.Win32
Imports CADEngine.NET
Imports CADEngine.NET.CADControl
Imports CADEngine.NET.CADConstants
Imports PatternEditor70.CADMouseEvents

Module modPEGridTools

    ''' <summary>
    ''' Draws iNumRows by iNumCols boxes of dWidth by dHeight, starting at the origin. If either
    ''' count is 0, the old grid is still deleted and the drawing state is still reset.
    ''' </summary>
    Friend Sub GridEvent(dHeight As Double, dWidth As Double, iNumRows As Integer, iNumCols As Integer)
        Dim i, j As Integer
        Dim dpP0, dpP1 As Point2d
        Dim dX, dY As Double
        Dim lE As Long

        'Delete Any Existing Grid
        DeleteGrid()

        'Set Drawing Parameters
        gActiveCAD.SetColor(-1, GridColor)
        ' The layer and colour are set before drawing so that every line and point added below
        ' lands on the grid layer.
        gActiveCAD.SetLayer(-1, lyGrid)
        gActiveCAD.SetLayerLock(lyGrid, True)

        'Draw Grid
        For i = 0 To iNumRows - 1
            For j = 0 To iNumCols - 1

                'Set Box Points
                dpP0.X = 0 : dpP0.Y = 0
                ' Each box's edges run from an axis to its far corner, and the overlapping lines
                ' together form the grid. With width 20 and height 10, row 1 column 2 has dX = 40
                ' and dY = 10, so its edges reach (60, 20).
                dpP1.X = 0 : dpP1.Y = dHeight + dY
                AddLineBP(dpP0, dpP1)

                dpP0.X = 0 : dpP0.Y = dHeight + dY
                dpP1.X = dWidth + dX : dpP1.Y = dHeight + dY
                AddLineBP(dpP0, dpP1)

                dpP0.X = dWidth + dX : dpP0.Y = dHeight + dY
                dpP1.X = dWidth + dX : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = 0 : dpP0.Y = 0
                dpP1.X = dWidth + dX : dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                'Add Center Point
                dpP1.X = (dWidth / 2) + dX : dpP1.Y = (dHeight / 2) + dY
                ' In the same example the centre point is (50, 15). The point is coloured white
                ' next, through the handle of the last added entity.
                AddPointBP(dpP1)

                'Get Last Placed Entity
                gActiveCAD.Last(lE)

                'Set Color to White
                gActiveCAD.SetColor(lE, Color.White)

                'set dX to make pattern locations
                dX += dWidth
            Next

            ' dX and dY start at 0 as locals. Each row moves up one box height and restarts at x =
            ' 0.
            dX = 0 : dY += dHeight
        Next

        'Reset Draw Attributes
        gActiveCAD.SetColor(-1, GridColor)
        ' The default layer is restored here. Without this, later shapes would be added to the
        ' locked grid layer.
        gActiveCAD.SetLayer(-1, Obj.Layer)
        gActiveCAD.SetConstructionPoint(False)
        gActiveCAD.ZoomAllTool()

        'Close Docker 
        CloseDocker()
    End Sub

    ''' <summary>
    ''' If layer 18 has data, this only toggles the grid. The layer is locked while shown and
    ''' unlocked while hidden. With no grid, the grid docker is opened instead.
    ''' </summary>
    Friend Sub DrawGrid()
        'is there an existing grid?
        If gActiveCAD.GetLayerHasData(lyGrid) Then
            'yes, toggle hide/show grid
            If gActiveCAD.GetLayerDisplay(lyGrid) Then
                gActiveCAD.SetLayerLock(lyGrid, False)
                gActiveCAD.SetLayerDisplay(lyGrid, False)
            Else
                gActiveCAD.SetLayerLock(lyGrid, True)
                gActiveCAD.SetLayerDisplay(lyGrid, True)
            End If

            'redraw to display change
            gActiveCAD.RedrawTool()
        Else
            'show grid dialog
            glCurrUserTool = 1063 : ShowDocker()
        End If
    End Sub

    ''' <summary>
    ''' The lock is removed first so the grid entities can be selected and erased.
    ''' </summary>
    Friend Sub DeleteGrid()
        Dim b As Boolean

        'Is there an existing grid?
        If gActiveCAD.GetLayerHasData(lyGrid) = True Then

            'Yes, turn off lock
            gActiveCAD.SetLayerLock(lyGrid, False)

            'Set selection filter
            b = gActiveCAD.SetSelectionFilter(-1, lyGrid, -1, -1, -1)

            'Activate Selection Filter
            gActiveCAD.SetSelectionFilterActive(True)

            'Select all grid objects
            b = gActiveCAD.SelectAll()

            'Delete Items
            gActiveCAD.EraseSelected()

            'Purge Erased
            gActiveCAD.PurgeErased()

            'Clear And De-activate Selection Filter
            gActiveCAD.ClearSelectionFilter()
            ' The filter is cleared and turned off here so that later selections are not limited
            ' to layer 18.
            gActiveCAD.SetSelectionFilterActive(False)

            'DeSelect
            b = gActiveCAD.DeSelectAll()

            'Redraw CAD
            gActiveCAD.RedrawTool()
        End If

        ' The user tool is reset even when there was no grid to delete.
        glCurrUserTool = 0
    End Sub
End Module
