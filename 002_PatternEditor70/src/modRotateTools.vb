Imports CADEngine.NET


Module modRotateTools


#Region "Mirroring Functions"

    Friend Sub FlipSelected()
        Dim pt1 As Point2d
        Dim pt2 As Point2d
        Dim ptDir As Point2d
        Dim ptMir As Point2d
        Dim bTmp As Boolean

      Try
         With gActiveCAD
            ' Zoom to the selected objects
            .ZoomSelectedTool()

            ' Get current zoom rectangle corners in block coordinates.
            Call GetCurrentZoomBP(pt1, pt2)

            ' Set the mirror direction point...the center of our new zoom rectangle.
            ptDir.X = pt1.X + ((pt2.X - pt1.X) / 2)
            ' Example: corners (0,0) and (10,4) give the centre (5,2). Zooming to the selection
            ' first makes this the selection's centre.
            ptDir.Y = pt1.Y + ((pt2.Y - pt1.Y) / 2)

            ' Set the mirror axis to be used
            Select Case glCurrUserTool
               ' The axis runs through the centre. A point offset in X gives a horizontal axis,
               ' and a point offset in Y gives a vertical one.
               Case 2083
                  ptMir.X = ptDir.X + 1
                  ptMir.Y = ptDir.Y
               Case 2089
                  ptMir.X = ptDir.X
                  ptMir.Y = ptDir.Y + 1
            End Select

            ' Mirror the selected items across our new axis
            Call MirrorSelectedBP(ptDir, ptMir, False)

            ' Return to the previous zoom
            .ZoomPreviousTool()

            ' DeSelect all objects
            bTmp = gActiveCAD.DeSelectAll()

            ' End operation
            .AbortOperation()
         End With

         ' Update global variables
         glPrevUserTool = glCurrUserTool
         ' The tool is cleared, so the mirror runs once per tool selection.
         glCurrUserTool = 0

         ' Clear Command bar
         frmMain.lblCmd.Text = ""

      Catch ex As Exception
         GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)
      End Try

   End Sub

#End Region

End Module
