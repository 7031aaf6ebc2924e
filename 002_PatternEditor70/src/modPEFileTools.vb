' Carries out the Pattern Editor's file commands on the shared CAD control gActiveCAD: opening,
' clearing, saving, printing, reprinting, grouping selections into blocks and exiting. Most
' commands check IsDrawingEmpty and gbDrawingHasChanged and ask through CustomBox before
' discarding work; a response of 2 goes ahead with saving or clearing and 1 skips it. SaveFileAs
' collects a name and format, then SaveCADFile writes the file, updates the drawing name and
' paths, and shows frmOpen when glCurrUserTool is 2086. That last step is how OpenDrawing
' continues after saving an unnamed drawing. Errors go to modErrorCode, with ExitPatternEditor
' using the no-dialog variant.
Imports CADEngine.NET

Module modPEFileTools
	''' <summary>
	''' Module-wide scratch values shared by several commands: the last save result, the prompt text
	''' and the CustomBox response. CreateLayoutBlocks declares its own locals with the same names
	''' instead.
	''' </summary>
	Private bReturnVal As Boolean
	Private sMsg As String = ""
	Private iResponse As Integer = 0

	Friend Sub OpenDrawing()
		Dim CAD As CADControl = gActiveCAD

		Try

			If gActiveCAD.IsDrawingEmpty() = False Then
				If gbDrawingHasChanged Then

					sMsg = My.Resources.str11083
					iResponse = CustomBox(sMsg, 2)

					' Response 2 saves first and 1 opens without saving. Any other response leaves
					' the current drawing open and shows nothing.
					Select Case iResponse
						Case 2
							CAD.PurgeErased()
							CAD.UnloadUnusedSymbolDefinitions()
							' An unnamed drawing goes through Save As with tool 2086 set, so
							' SaveCADFile shows frmOpen once it finishes. Cancelling the Save As
							' dialog returns before SaveCADFile, so frmOpen is not shown.
							If gsDrawingName = "Drawing 1" Then
								glCurrUserTool = 2086
								Call modPEFileTools.SaveFileAs()
							Else
								' A named drawing is saved in place under the current path, the
								' undo level is reset and frmOpen is shown directly.
								bReturnVal = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
								giUndoLevel = 0
								KillTempFiles()
								glCurrUserTool = 2086
								frmOpen.ShowDialog()
							End If
						Case 1
							glCurrUserTool = 2086
							frmOpen.ShowDialog()
					End Select
				Else
					glCurrUserTool = 2086
					frmOpen.ShowDialog()
				End If

			Else
				glCurrUserTool = 2086
				frmOpen.ShowDialog()
			End If

			CAD = Nothing

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	Friend Sub ClearCurrentDrawing()
		Try

			If gActiveCAD.IsDrawingEmpty() = False Then
				If gbDrawingHasChanged Then
					sMsg = My.Resources.str410
					iResponse = CustomBox(sMsg, 2)
					' Response 2 clears the drawing, and 1 returns at once, leaving the tool and
					' command label untouched. Any other response keeps the drawing but still
					' resets the tool below.
					Select Case iResponse
						Case 2
							gActiveCAD.ClearDrawing()
							gActiveCAD.PurgeErased()
							gActiveCAD.UnloadUnusedSymbolDefinitions()
							gbDrawingHasChanged = False
							gsDrawingName = "Drawing 1"
							frmMain.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
							giUndoLevel = 0
							KillTempFiles()
						Case 1
							Exit Sub
					End Select
				Else

					' An unchanged drawing is cleared without a prompt and renamed to the default
					' Drawing 1.
					gActiveCAD.ClearDrawing()
					gActiveCAD.PurgeErased()
					gActiveCAD.UnloadUnusedSymbolDefinitions()
					gbDrawingHasChanged = False
					gsDrawingName = "Drawing 1"
					frmMain.sbDrawingName.Caption = "Drawing Name:  " & gsDrawingName
					giUndoLevel = 0
					KillTempFiles()
				End If
			Else
				'Just set as new drawing, already empty
			End If

			glCurrUserTool = 0
			' The undo level is 0 after any clear, so this resets the first undo slot. An
			' already-empty drawing keeps its current level here.
			glPrevUndoTool(giUndoLevel) = 0

			frmMain.lblCmd.Text = ""

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	Friend Sub PrintCurrentDrawing()
		Dim sFullPath As String = ""
		Dim sExt As String = ""
		Dim bRet As Boolean = False
		Dim sBlockMsg As String = ""

		Try
			Call modHelp.GeneratePrintScreenHelpHTML()

			' Answering 2 turns marks on in the global udtPrint, so the choice also applies to
			' later prints in the session.
			If udtPrint.PrintMarks = False Then
				sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
				iResponse = CustomBox(sMsg, 2)
				If iResponse = 2 Then
					udtPrint.PrintMarks = True
				End If
			End If

			'check here for blocks so we can warn the user...
			If CheckBlocks() = False Then
				' The warning appears when CheckBlocks finds no kind-14 entity. Response 2
				' continues with the same print sequence as the branch without a warning, and 1
				' abandons printing.
				sMsg = My.Resources.str10040
				sBlockMsg = "  " & My.Resources.str10041
				iResponse = CustomBox(sMsg & sBlockMsg, 2)
				Select Case iResponse
					Case 2
						'check to see if grid is displayed, if so, ask the user if the grid should print...
						If (gActiveCAD.GetLayerHasData(lyGrid) And gActiveCAD.GetLayerDisplay(lyGrid)) Then
							' Answering 1 unlocks and hides the grid layer so it is left out of
							' the print. Nothing here shows it again afterwards.
							sMsg = "The grid is currently visible.  Print the grid?"
							iResponse = CustomBox(sMsg, 2)
							Select Case iResponse
								Case 1
									gActiveCAD.SetLayerLock(lyGrid, False)
									gActiveCAD.SetLayerDisplay(lyGrid, False)
									gActiveCAD.RedrawTool()
							End Select
						End If

						'check for not named...
						If gsDrawingName = Nothing Or gsDrawingName = "" Then
							gsDrawingName = "tempprint"
						End If
						' The print copy is saved as a .las file in Contents, named from the
						' drawing name without its extension; tempprint is used when the drawing
						' has no name. For example, a drawing named dress.las prints from the
						' system path\Contents\dress.las.
						sFullPath = GetFileNameWithoutExtension(gsDrawingName)
						sExt = ".las"
						sFullPath = gsSystemPath & "\Contents\" & sFullPath & sExt

						bRet = gActiveCAD.SaveLAS(sFullPath)
						giUndoLevel = 0

						'set print parameters
						gActiveCAD.SetPrintScale(udtPrint.PrintScale)
						gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
						gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
						gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
						gActiveCAD.SetRestorePrintFolder(gsSystemPath & "\Contents\Reprints\" & "PE\")
						gActiveCAD.SetPrintSetup(True)
						gActiveCAD.EnablePrintScale(True)
						gActiveCAD.EnableTileSelect(True)
						gActiveCAD.EnablePieceSelect(True)
						If udtPrint.PrintMarks = True Then
							gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
						Else
							gActiveCAD.SetPrintReferenceMarkStyle(-1)
						End If
						gActiveCAD.PrintFile(sFullPath)

					' Abandoning here returns before the Kill below, and no print copy has been
					' written.
					Case 1
						glCurrUserTool = 0

						Exit Sub
				End Select
			Else

				If (gActiveCAD.GetLayerHasData(lyGrid) And gActiveCAD.GetLayerDisplay(lyGrid)) Then
					sMsg = "The grid is currently visible.  Print the grid?"
					iResponse = CustomBox(sMsg, 2)
					Select Case iResponse
						Case 1
							gActiveCAD.SetLayerLock(lyGrid, False)
							gActiveCAD.SetLayerDisplay(lyGrid, False)
							gActiveCAD.RedrawTool()
					End Select
				End If

				'check for not named...
				If gsDrawingName = Nothing Or gsDrawingName = "" Then
					gsDrawingName = "tempprint"
				End If
				sFullPath = GetFileNameWithoutExtension(gsDrawingName)
				sExt = ".las"
				sFullPath = gsSystemPath & "\Contents\" & sFullPath & sExt

				bRet = gActiveCAD.SaveLAS(sFullPath)
				giUndoLevel = 0

				'set print parameters
				gActiveCAD.SetPrintScale(udtPrint.PrintScale)
				gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
				gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
				gActiveCAD.SetPrintHelpFile(gsPrintHelpHTML)
				gActiveCAD.SetRestorePrintFolder(gsSystemPath & "\Contents\Reprints\" & "PE\")
				gActiveCAD.SetPrintSetup(True)
				gActiveCAD.EnablePrintScale(True)
				gActiveCAD.EnableTileSelect(True)
				gActiveCAD.EnablePieceSelect(True)

				If udtPrint.PrintMarks = True Then
					gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
				Else
					gActiveCAD.SetPrintReferenceMarkStyle(-1)
				End If

				gActiveCAD.PrintFile(sFullPath)

			End If

			' The temporary .las copy is deleted once PrintFile returns.
			Kill(sFullPath)

			'for the context menu after printing...
			glCurrUserTool = 0

			frmMain.lblCmd.Text = ""


		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try
	End Sub

	Friend Sub ExitPatternEditor()
		Dim bRetVal As Boolean
		Dim sPath As String

		Try
			' Only retail mode saves the toolbar layout and checks for unsaved work. Otherwise
			' settings are written and the process ends at once.
			Select Case gbRetailMode
				Case True
					sPath = gsSystemPath & "\Contents" & "\Toolbars\PEToolbarLayout.xml"
					frmMain.BarManager1.SaveLayoutToXml(sPath)
					If gActiveCAD.IsDrawingEmpty() = False Then
						If gbDrawingHasChanged Then
							sMsg = My.Resources.str11083

							' Response 2 saves and then exits, 1 exits without saving, and any
							' other response cancels the close.
							iResponse = CustomBox(sMsg, 3)
							Select Case iResponse
								Case 2
									gActiveCAD.PurgeErased()
									gActiveCAD.UnloadUnusedSymbolDefinitions()
									' Unnamed drawings go through Save As with tool 2080.
									' SaveCADFile shows frmOpen only for 2086 and resets the tool
									' to 0 afterwards.
									If gsDrawingName = "Drawing 1" Then
										glCurrUserTool = 2080
										Call modPEFileTools.SaveFileAs()
									ElseIf gsDrawingName = Nothing Or gsDrawingName = "" Then
										glCurrUserTool = 2080
										Call modPEFileTools.SaveFileAs()
									Else
										bRetVal = gActiveCAD.SaveLAS(udtGlobal.CurrPath & gsDrawingName)
										If bRetVal = True Then gbDrawingHasChanged = False
									End If
									' gbDrawingHasChanged is cleared only by a save that reports
									' success. A cancelled Save As dialog, a raster save or a
									' failed SaveLAS therefore keeps the program open.
									If gbDrawingHasChanged Then
										'not saved, cancel close
										gbProgramClosing = False
										glCurrUserTool = 0
										Exit Sub
									End If
									' The End statement that follows terminates the process
									' immediately, so both settings updates must run before it.
									gbProgramClosing = True
									UpdateSettings()
									UpdateConfigSettings()
									End
								Case 1
									'don't save and close Pattern Editor 70
									gbProgramClosing = True
									UpdateSettings()
									UpdateConfigSettings()
									End
								Case Else
									'cancel close
									gbProgramClosing = False
									glCurrUserTool = 0
									Exit Sub
							End Select
						End If
					Else
						gbProgramClosing = True
						UpdateSettings()
						UpdateConfigSettings()
						End
					End If
				Case False
					gbProgramClosing = True
					UpdateSettings()
					UpdateConfigSettings()
					End
			End Select

		Catch ex As Exception

			Call modErrorCode.GeneralErrorNoDialog(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try
	End Sub

	Friend Function CheckBlocks() As Boolean
		'IF True THEN this design has a block
		Dim bTest As Boolean = False
		Dim lTest As Long = -1
		Dim lKind As Long = -1

		' The result starts False and becomes True at the first valid entity of kind 14, which
		' ends the walk early. An exception before a match returns False.
		CheckBlocks = False

		Try
			' The selection is cleared first. The loop then runs while First or Next returns True,
			' passing lTest to each call.
			bTest = gActiveCAD.DeSelectAll()
			bTest = gActiveCAD.First(lTest)

			While bTest

				lKind = gActiveCAD.GetKind(lTest)
				If gActiveCAD.IsValid(lTest) Then
					'check the kind...
					If lKind = 14 Then
						CheckBlocks = True
						Exit While
					End If
				End If

				bTest = gActiveCAD.Next(lTest)
			End While

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Function

	Friend Sub CreateLayoutBlocks()
		Dim bHasSelection As Boolean = False
		Dim sNewBlockName As String = ""
		Dim sMsg As String = ""
		Dim iResponse As Integer = 0

		Try

			' A fresh symbol name is taken before the selection is checked. With nothing selected,
			' no symbol is created and only the cleanup below runs.
			sNewBlockName = gActiveCAD.GetNewUniqueSymbolName()
			If gActiveCAD.IsAnythingSelected() Then
				bHasSelection = gActiveCAD.SymbolCreateAutoRefPoint(sNewBlockName)
				If bHasSelection = False Then
					sMsg = "Objects were not grouped.  Please try again."
					iResponse = CustomBox(sMsg, 1)
					glCurrUserTool = 0

				Else
					gActiveCAD.RedrawTool()

				End If
			End If

			' Cleanup always runs: the selection is cleared, the pending command and tool are
			' cancelled, and the tool is reset to 0.
			bHasSelection = gActiveCAD.DeSelectAll()
			gActiveCAD.ClearCommand()
			gActiveCAD.AbortTool()

			glCurrUserTool = 0

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	Friend Sub SaveFileAs()
		Dim sFile As String = ""
		Dim sTitle As String
		Dim sSaveFormat As String = ""
		Dim sPath As String = ""

		Try

			With frmMain.SD1
				' FileName is reset before the dialog is shown, so an empty name afterwards means
				' the user cancelled.
				.FileName = ""
				.InitialDirectory = udtGlobal.LastSavePath
				.Title = "Save As"
				.Filter = "Vector File (*.las)|*.las|Raster File (*.jpg)|*.jpg|Raster File (*.png)|*.png|Raster File (*.bmp)|*.bmp"
				.OverwritePrompt = True
				.ShowDialog()

				If Len(.FileName) = 0 Then
					'if no filename chosen then exit (cancelled out)
					Exit Sub
				End If

				Dim oneDir As System.IO.DirectoryInfo
				' DirectoryInfo is used only to split off the last path component. For C:\Pat\my
				' dress.las, Name is my dress.las and sPath becomes C:\Pat\, keeping its trailing
				' backslash.
				oneDir = New System.IO.DirectoryInfo(frmMain.SD1.FileName)
				sTitle = oneDir.Name

				'extract the path only
				sPath = Left(frmMain.SD1.FileName, Len(frmMain.SD1.FileName) - Len(oneDir.Name))
				sFile = frmMain.SD1.FileName
				' The name without its extension gets underscores for spaces and apostrophes, so
				' my dress becomes my_dress before the new extension is added.
				sFile = GetFileNameWithoutExtension(sFile)
				sFile = ReplaceSpace(sFile, "_")
				sFile = ReplaceApostrophe(sFile, "_")

				'check file dialog filter to see what type of file, drop the extension first...
				If .FilterIndex = 1 Then
					' FilterIndex is 1-based and follows the Filter order. The extension comes
					' from the chosen filter, not from what was typed, with .las as the fallback.
					sFile = sFile & ".las"
					sSaveFormat = "las"
				ElseIf .FilterIndex = 2 Then
					sFile = sFile & ".jpg"
					sSaveFormat = "jpg"
				ElseIf .FilterIndex = 3 Then
					sFile = sFile & ".png"
					sSaveFormat = "png"
				ElseIf .FilterIndex = 4 Then
					sFile = sFile & ".bmp"
					sSaveFormat = "bmp"
				Else
					sFile = sFile & ".las"
					sSaveFormat = "las"
				End If
			End With

			' The folder, with its trailing backslash, and the file name are passed separately;
			' SaveCADFile joins them.
			SaveCADFile(sFile, sPath, sSaveFormat, sTitle)

			Call UpdatePELastSavedFile(sPath, sFile)

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try

	End Sub

	Friend Sub SaveCADFile(sFileName As String, sPathName As String, sFileExt As String, sTitle As String)
		Dim bPoint As Boolean
		Dim lWidth, lHeight As Long
		Dim bRetVal As Boolean

		Try

			' Pending window messages are processed before the save begins.
			System.Windows.Forms.Application.DoEvents()

			Dim CAD As CADControl = gActiveCAD

			' Construction and handle points are hidden for the save only if they were showing.
			' They are restored afterwards under the same condition.
			bPoint = gActiveCAD.GetConstructionPoint()

			If bPoint = True Then
				gActiveCAD.SetConstructionPoint(False)
				gActiveCAD.SetHandlePoint(False)
				gActiveCAD.RedrawTool()
			End If

			Select Case sFileExt
				Case "jpg", "png", "bmp"
					CAD.SaveBitmap(sPathName & sFileName, lWidth, lHeight)
					giUndoLevel = 0
					KillTempFiles()
				Case "dxf"
					bRetVal = gActiveCAD.SaveDXF(sPathName & sFileName)
					giUndoLevel = 0
					KillTempFiles()
				Case Else
					bRetVal = gActiveCAD.SaveLAS(sPathName & sFileName)
					giUndoLevel = 0
					KillTempFiles()
			End Select

			' Raster saves leave bRetVal False, so the drawing name, save paths and change flag
			' are not updated for jpg, png or bmp output.
			If bRetVal = True Then
				udtGlobal.LastSavePath = sPathName
				udtGlobal.CurrPath = sPathName
				gsDrawingName = sFileName
				frmMain.sbDrawingName.Caption = "Drawing Name: " & sFileName
			End If

			If bPoint = True Then
				gActiveCAD.SetConstructionPoint(True)
				gActiveCAD.SetHandlePoint(True)
				gActiveCAD.RedrawTool()
			End If

			CAD = Nothing

			' OpenDrawing sets tool 2086 before Save As, so the open dialog follows the save
			' whether or not it succeeded.
			If glCurrUserTool = 2086 Then
				frmOpen.ShowDialog()
			End If

			UpdateSettings()

			glCurrUserTool = 0

			frmMain.lblCmd.Text = ""

			' This flag is cleared only when the save reported success.
			If bRetVal = True Then gbDrawingHasChanged = False

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try
	End Sub

	Friend Sub RePrintStyle(sPrintFileName As String)

		Try

			If udtPrint.PrintMarks = False Then
				sMsg = "Registration marks and page numbering are turned off.  Turn registration marks and page numbering on before printing?"
				iResponse = CustomBox(sMsg, 2)
				If iResponse = 2 Then
					udtPrint.PrintMarks = True
				End If
			End If

			' Reprints always use print scale 0, and this overwrites the value stored in udtPrint.
			udtPrint.PrintScale = 0

			' Outside retail mode nothing is printed, and only the temporary files are removed.
			If gbRetailMode Then
				Dim CAD As CADControl = gActiveCAD

				gActiveCAD.SetRestorePrintFolder(gsSystemPath & "\Contents\Reprints\" & "PE\")
				gActiveCAD.SetPrintScale(udtPrint.PrintScale)
				gActiveCAD.SetPrintAllToBlack(udtPrint.AllToBlack)
				gActiveCAD.SetPrintLineWidth(udtPrint.LineWidth)
				gActiveCAD.SetPrintSetup(True)
				CAD.EnablePrintScale(True)
				CAD.EnableTileSelect(True)
				CAD.EnablePieceSelect(True)
				If udtPrint.PrintMarks = True Then
					gActiveCAD.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
				Else
					gActiveCAD.SetPrintReferenceMarkStyle(-1)
				End If
				gActiveCAD.SetReprint(True)
				CAD.PrintFile(sPrintFileName)

				CAD = Nothing

			End If

			KillTempFiles()

		Catch ex As Exception

			Call modErrorCode.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

		End Try
	End Sub

End Module
