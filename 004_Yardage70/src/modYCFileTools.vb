''' <summary>
''' Handles the drawing's file lifecycle: opening another layout, printing the current one,
''' reprinting a stored print file, exiting the program, grouping a selection into a symbol and
''' saving. All of it works on the shared gActiveCAD control and on globals such as
''' gbDrawingHasChanged, gsDrawingName, udtPrint and glCurrUserTool. glCurrUserTool is set before
''' frmOpen or frmSaveLayout is shown, and the print, group and save routines set it back to 0 or
''' dctNoAction. Prompts go through CustomBox, and the code treats a return of 2 as yes and 1 as no.
''' SaveCADFile stores the name and path that OpenDrawing and ExitYardageCalculator later reuse to
''' save without asking.
''' </summary>
Module modYCFileTools
#Region "Variable Declarations"
    ''' <summary>
    ''' Shared scratch for CustomBox prompts. Each routine here writes sMsg and iResponse just
    ''' before reading them, so neither carries meaning between calls.
    ''' </summary>
    Private sMsg As String = ""
    Private iResponse As Integer = 0
#End Region

#Region "Layout Section"
    Friend Sub OpenDrawing()
        Try
            ' An empty drawing, or one with no unsaved changes, goes straight to frmOpen; only a
            ' changed, non-empty drawing prompts to save first.
            If gActiveCAD.IsDrawingEmpty() = False Then
                If gbDrawingHasChanged Then
                    sMsg = My.Resources.str1001
                    iResponse = CustomBox(sMsg, 2)
                    ' A response other than 1 or 2 matches no Case, so the drawing is neither
                    ' saved nor replaced.
                    Select Case iResponse
                        Case 2
                            ' Erased objects and unused symbol definitions are removed before
                            ' either save path, so they are not written into the file.
                            gActiveCAD.PurgeErased()
                            gActiveCAD.UnloadUnusedSymbolDefinitions()
                            ' "Drawing 1" is treated as never named, so it goes to frmSaveLayout
                            ' instead of overwriting. frmOpen is not shown here; SaveCADFile shows
                            ' it later if glCurrUserTool matches dctUserToolsFileOpen.
                            If gsDrawingName = "Drawing 1" Then
                                'give the old drawing a  name
                                glCurrUserTool = 2086
                                frmSaveLayout.ShowDialog()
                            Else
                                ' gsDrawingName already carries the extension set by SaveCADFile,
                                ' so this writes back over the file last saved. The undo level and
                                ' temp files are then cleared, as SaveCADFile does after its own
                                ' save.
                                gActiveCAD.SaveLAS(udtGlobal.CurrPath + gsDrawingName)
                                giUndoLevel = 0
                                KillTempFiles()
                                glCurrUserTool = 2086
                                frmOpen.ShowDialog()
                            End If
                        Case 1
                            glCurrUserTool = 2086

                            'open a new drawing

                            frmOpen.ShowDialog()

                    End Select
                Else
                    glCurrUserTool = 2086

                    ' open a new drawing, when the current drawing hasn't changed at all
                    frmOpen.ShowDialog()
                End If
            Else
                glCurrUserTool = 2086

                ' open a new drawing, when the drawing is empty
                frmOpen.ShowDialog()
            End If

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    Friend Sub PrintCurrentDrawing()
        Dim bRetVal As Boolean = True
        Dim sLasFileName As String = ""
        Dim bLasSaved As Boolean = False
        Dim sPath As String = ""
        Dim sExt As String = ""

        Try
            'use temp help file for user help
            GeneratePrintScreenHelpHTML()

            Select Case gbRetailMode
                Case False
                    sMsg = "This program is running in evaluation mode.  Printing patterns has been disabled."
                    iResponse = CustomBox(sMsg, 1)
                    ' Returning here skips the reset of glCurrUserTool at the end of the routine.
                    Exit Sub
                Case True
                    If udtPrint.PrintMarks = False Then
                        sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                        iResponse = CustomBox(sMsg, 2)
                        If iResponse = 2 Then udtPrint.PrintMarks = True

                    End If

                    If gActiveCAD.IsDrawingEmpty = False Then
                        sMsg = "Print yardage requirements on layout?"
                        iResponse = CustomBox(sMsg, 2)
                        If iResponse = 2 Then
                            ' Answering yes runs CurrentLength and AddText on the open drawing
                            ' before it is saved to the temporary .las below, so their result is
                            ' part of what is printed.
                            CurrentLength()
                            AddText()
                        End If
                        sMsg = "Print fabric rectangle on layout?"
                        iResponse = CustomBox(sMsg, 2)
                        ' Here an answer of 1 (no) runs EraseWalls, again before the save, so the
                        ' rectangle is left out of the printed copy.
                        If iResponse = 1 Then EraseWalls()

                        gActiveCAD.ZoomAllTool()
                        ' The print copy goes to a fixed folder under the program: gsDrawingName
                        ' "Quilt.lyt" gives gsSystemPath + "\Contents\Quilt.las".
                        sLasFileName = GetFileNameWithoutExtension(gsDrawingName)
                        sExt = ".las"
                        sLasFileName = gsSystemPath + "\Contents\" + sLasFileName + sExt
                        bLasSaved = gActiveCAD.SaveLAS(sLasFileName)

                        ' The print scale is reset to 0 on every print before it is passed to the
                        ' CAD control, so an earlier scale is not reused.
                        udtPrint.PrintScale = 0
                        ' The print settings and PrintFile run only if the temporary save
                        ' succeeded. An empty drawing never gets here, so bLasSaved stays False
                        ' and nothing is deleted afterwards.
                        If bLasSaved = True Then
                            gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                            gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                            gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                            gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
                            gActiveCAD.SetRestorePrintFolder(gsSystemPath + "\Contents\Reprints\YC\")
                            gActiveCAD.SetPrintSetup(True)
                            gActiveCAD.EnablePrintScale(True)
                            gActiveCAD.EnableTileSelect(True)
                            gActiveCAD.EnablePieceSelect(True)

                            If udtPrint.PrintMarks Then
                                gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                            Else
                                gActiveCAD.SetPrintReferenceMarkStyle(-1)
                            End If

                            gActiveCAD.PrintFile(sLasFileName)

                        End If

                    End If

            End Select

            'now that we have printed our file, erase the version on disk

            If bLasSaved Then Kill(sLasFileName)
            ' The tool is cleared only after the temporary .las, if one was written, has been
            ' deleted.
            glCurrUserTool = 0

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)

        End Try

    End Sub

    Friend Sub RePrintStyle(ByVal sPrintFileName As String)

        Try

            ' The marks prompt appears even in evaluation mode, although nothing is printed there.
            If udtPrint.PrintMarks = False Then
                sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
                iResponse = CustomBox(sMsg, 2)
                If iResponse = 2 Then udtPrint.PrintMarks = True
            End If

            udtPrint.PrintScale = 0
            ' Unlike PrintCurrentDrawing, the given file is printed as it is: nothing is saved or
            ' deleted, the restore folder is set first, and SetReprint(True) marks the job as a
            ' reprint before PrintFile. Outside retail mode the call prints nothing and shows no
            ' message.
            If gbRetailMode Then
                gActiveCAD.SetRestorePrintFolder(gsSystemPath + "\Contents\Reprints\YC\")
                gActiveCAD.SetPrintScale(udtPrint.PrintScale)
                gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
                gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
                gActiveCAD.SetPrintSetup(True)
                gActiveCAD.EnablePrintScale(True)
                gActiveCAD.EnableTileSelect(True)
                gActiveCAD.EnablePieceSelect(True)

                If udtPrint.PrintMarks Then
                    gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                Else
                    gActiveCAD.SetPrintReferenceMarkStyle(-1)
                End If

                gActiveCAD.SetReprint(True)
                gActiveCAD.PrintFile(sPrintFileName)

            End If

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)

        End Try


    End Sub

    Friend Sub ExitYardageCalculator()
        '*****************************************************
        'This Sub is called when exiting the screen
        '*****************************************************
        Dim bRetVal As Boolean = True
        Try

            ' Each exit path sets gbProgramClosing and calls UpdateSettings and
            ' UpdateConfigSettings before End, because End stops the process at once and nothing
            ' after it runs.
            Select Case gbRetailMode
                Case False
                    gbProgramClosing = True
                    UpdateSettings()
                    UpdateConfigSettings()
                    End 'ends the current application
                Case True

                    If gActiveCAD.IsDrawingEmpty() = False Then
                        If gbDrawingHasChanged Then
                            'prompt to save the current layout
                            sMsg = My.Resources.str1001
                            ' Type 3 is the only prompt here with a third outcome: 2 saves and
                            ' then exits, 1 exits without saving, and any other value cancels.
                            iResponse = CustomBox(sMsg, 3)
                            Select Case iResponse
                                Case 2
                                    gActiveCAD.PurgeErased()
                                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                                    ' An unnamed drawing ("Drawing 1", Nothing or empty) is sent
                                    ' to frmSaveLayout. Whatever that dialog does, the program
                                    ' ends once it closes.
                                    If gsDrawingName = "Drawing 1" Then
                                        'give the old drawing a  name
                                        glCurrUserTool = 2088
                                        frmSaveLayout.ShowDialog()
                                    ElseIf gsDrawingName = Nothing Or gsDrawingName = "" Then
                                        'give the old drawing a  name
                                        glCurrUserTool = 2088
                                        frmSaveLayout.ShowDialog()
                                    Else
                                        gActiveCAD.SaveLAS(udtGlobal.CurrPath + gsDrawingName)
                                        UpdateSettings()
                                    End If
                                    gbProgramClosing = True
                                    UpdateSettings()
                                    UpdateConfigSettings()
                                    End 'ends the current application

                                Case 1
                                    gbProgramClosing = True
                                    UpdateSettings()
                                    UpdateConfigSettings()
                                    End 'ends the current application

                                Case Else
                                    ' Cancelling clears the closing flag and the tool, so the
                                    ' program carries on as before.
                                    gbProgramClosing = False
                                    glCurrUserTool = 0
                                    Exit Sub

                            End Select

                        Else
                            gbProgramClosing = True
                            UpdateSettings()
                            UpdateConfigSettings()
                            End 'ends the current application
                        End If

                    Else
                        gbProgramClosing = True
                        UpdateSettings()
                        UpdateConfigSettings()
                        End 'ends the current application
                    End If

            End Select

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors raised while exiting are logged only, with no dialog.
            GeneralErrorNoDialog(MethodName, ex)
        End Try

    End Sub

    Friend Sub CreateLayoutBlocks()
        Dim bRetVal As Boolean
        Dim sUniqueSymbolName As String
        Try
            sUniqueSymbolName = gActiveCAD.GetNewUniqueSymbolName()

            'group all layout bitmaps
            If gActiveCAD.IsAnythingSelected() Then
                'place all in one layer
                gActiveCAD.SetLayer(-1, 0)
                ' The current selection becomes one symbol under the new unique name, after the
                ' SetLayer call above. A False result leaves the objects ungrouped and shows a
                ' retry message.
                bRetVal = gActiveCAD.SymbolCreateAutoRefPoint(sUniqueSymbolName)
                If bRetVal = False Then
                    Dim MessageBuffer As String = ""
                    'give user some feedback on the layers
                    MessageBuffer = "Objects were not grouped.  Please try again."
                    Dim iResult As Integer = CustomBox(MessageBuffer, 1)
                    glCurrUserTool = 0
                Else
                    gActiveCAD.RedrawTool()
                End If

            End If

            ' Whether or not grouping happened, the selection is cleared and the active tool
            ' aborted, so each normal run ends with glCurrUserTool at 0.
            bRetVal = gActiveCAD.DeSelectAll()
            gActiveCAD.ClearCommand()

            'turn tool off
            gActiveCAD.AbortTool()
            glCurrUserTool = 0

        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)

        End Try
    End Sub

    Friend Sub SaveCADFile(ByVal sFileName As String, ByVal sPathName As String)
        Dim bDrawingSaved, bConstructionPointOn As Boolean
        Dim lWidth As Long = 0
        Dim lHeight As Long = 0
        Dim sExt As String = "lyt"

        'This function saves the current plan drawing

        Try
            ' DoEvents lets pending window messages be handled before the save starts.
            System.Windows.Forms.Application.DoEvents()

            'Turn Construction Point off
            bConstructionPointOn = gActiveCAD.GetConstructionPoint()
            If bConstructionPointOn Then
                gActiveCAD.SetConstructionPoint(False)
                gActiveCAD.SetHandlePoint(False)
                gActiveCAD.RedrawTool()
            End If

            'Save Layout
            bDrawingSaved = gActiveCAD.SaveLAS(sPathName + sFileName + "." + sExt)

            'Save screen shot: sFileName "Quilt" writes gsSystemPath + "\Layouts\Images\Quilt.png".
            gActiveCAD.SaveBitmap(gsSystemPath + "\Layouts\Images\" + sFileName + ".png", lWidth, lHeight)

            ' The undo level and temp files are cleared whether or not the save succeeded.
            giUndoLevel = 0
            KillTempFiles()

            ' Only a successful save records the path and name: sFileName "Quilt" becomes
            ' gsDrawingName "Quilt.lyt" and the status bar shows "Drawing Name: Quilt".
            ' OpenDrawing and ExitYardageCalculator reuse CurrPath + gsDrawingName to save without
            ' a dialog.
            If bDrawingSaved = True Then
                udtGlobal.LastSavePath = sPathName
                udtGlobal.CurrPath = sPathName 'file now has a path
                gsDrawingName = sFileName + "." + sExt  'store file name for later use
                frmYardageMain.sbDrawingName.Caption = "Drawing Name: " & sFileName
                'store file name for use on title bars
                gbStyleSaved = True
            End If

            'Turn Construction Point On
            If bConstructionPointOn Then
                gActiveCAD.SetConstructionPoint(True)
                gActiveCAD.SetHandlePoint(True)
                gActiveCAD.RedrawTool()
            End If

            ' The last-saved-file record is updated even when SaveLAS returned False.
            UpdateYCLastSavedFile(sPathName, sFileName)
            'If they hit Open, in the lower half of a 3-part combo toolbar button
            If glCurrUserTool = dctUserToolsFileOpen Then
                Dim MessageBuffer As String = ""
                MessageBuffer = frmOpen.ShowDialog()
            End If
            ' The tool is reset and the drawing is marked unchanged after any follow-up frmOpen
            ' dialog has closed, whatever the save result was.
            glCurrUserTool = dctNoAction
            gbDrawingHasChanged = False
        Catch ex As Exception
            Dim MethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(MethodName, ex)

        End Try


    End Sub

#End Region

#Region "Settings Section"
#End Region

End Module
