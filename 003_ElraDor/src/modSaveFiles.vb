Imports System.IO
Imports System.Reflection

''' <summary>
''' sFile and bReturnVal live at module level, so they keep their values between calls.
''' </summary>
Module modSaveFiles

   Private bReturnVal As Boolean = False

   Private sFile As String = ""

   Friend Sub SavePatterns()

      Dim sRtnFile As String = ""
      Dim sExt As String = ""

      Try

         sExt = ".las"

         ' The path ends in a backslash so the file name can be appended directly.
         udtGlobal.LastSavePath = gsSystemPath & "\Patterns\" & GetGarmentTypeForSave(giGarmentType) & "\"

         sFile = udtGlobal.LastSavePath & udtStyle.StyleName & sExt

         'save the complete LAS file
         bReturnVal = CADAll.SaveLAS(sFile)

         'file was saved, so change the bool variable
         If bReturnVal Then
            ' The flag is only set on success and is never cleared here.
            gbTorsoFile = True
         Else
            Throw New IOException("Unable to save " & sFile)
         End If

         ' Erased items and unused symbols are purged before the views are saved, so the
         ' thumbnails leave them out.
         CAD2.PurgeErased()
         CAD2.UnloadUnusedSymbolDefinitions()
         CAD3.PurgeErased()
         CAD3.UnloadUnusedSymbolDefinitions()

         'print out the two separate views for thumbnails
         sRtnFile = udtGlobal.LastSavePath & "\Images\" & udtStyle.StyleName & "_FrontView" & sExt
         bReturnVal = CAD2.SaveLAS(sRtnFile)
         If Not bReturnVal Then Throw New IOException("Unable to save " & sRtnFile)

         sRtnFile = udtGlobal.LastSavePath & "\Images\" & udtStyle.StyleName & "_BackView" & sExt
         bReturnVal = CAD3.SaveLAS(sRtnFile)
         If Not bReturnVal Then Throw New IOException("Unable to save " & sRtnFile)

         ' The views are cleared only after both are saved.
         CAD2.ClearDrawing()
         CAD3.ClearDrawing()

         'load the symbol files, if any have been set to active, into the drawing
         LoadDrawingSymbolFiles()

         'flag that the patterns have alreay been saved once, so we don't aske twice
         gbPatternsSaved = True

         udtGlobal.OpenStyleName = udtStyle.StyleName

         UpdateSettings()

      Catch ex As Exception
         GeneralError(MethodBase.GetCurrentMethod().Name, ex)
      End Try

   End Sub

   ''' <summary>
   ''' Rebuilds the guide sheet folder from scratch on every save.
   ''' </summary>
   Friend Sub SaveGuideSheet()

      Dim sFolder As String = ""
      Dim sImageFolder As String = ""
      Dim sFileName As String = ""

      Try

         sFolder = gsSystemPath & "\GuideSheets\" & udtStyle.StyleName + "_GuideSheet"
         sImageFolder = gsSystemPath & "\Summaries\" & GetGarmentTypeForSave(giGarmentType) & "\Images\"

         If Directory.Exists(sFolder) Then
            ' The whole folder and everything in it is deleted, so nothing from an earlier save
            ' survives.
            My.Computer.FileSystem.DeleteDirectory(sFolder, FileIO.DeleteDirectoryOption.DeleteAllContents)
         End If

         'recreate the guide sheet folder
         Directory.CreateDirectory(sFolder)

         'child has to do this so the css file is in the structure of the folder
         File.Copy(gsSystemPath & "\Contents\" & "guidesheet.css", sFolder & "\guidesheet.css")

         Directory.CreateDirectory(sFolder & "\Images")
         File.Copy(gsSystemPath & "\Contents\HTML\" & "GuideSheet.htm", sFolder & "\GuideSheet.htm")

         ' The Temp images are copied after this without overwrite, so a drawing file with the
         ' same name makes File.Copy throw.
         My.Computer.FileSystem.CopyDirectory(gsSystemPath & "\Drawings\" & "GuideSheets\", sFolder & "\Images\")

         sFileName = gsSystemPath & "\Contents\Images\" & "Temp_Front.png"
         ' A missing source file stops the remaining copies and leaves the folder half built.
         File.Copy(sFileName, sFolder & "\Images\" & Path.GetFileName(sFileName))

         sFileName = gsSystemPath & "\Contents\Images\" & "Temp_Back.png"
         File.Copy(sFileName, sFolder & "\Images\" & Path.GetFileName(sFileName))

         sFileName = gsSystemPath & "\Contents\Images\" & "Temp_Patterns.png"
         File.Copy(sFileName, sFolder & "\Images\" & Path.GetFileName(sFileName))

      Catch ex As Exception
         GeneralError(MethodBase.GetCurrentMethod().Name, ex)
      End Try

   End Sub

End Module
