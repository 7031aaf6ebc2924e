' Builds the pattern pieces for the current style in separate CAD controls and saves each as a
' .las file under the Contents folder of gsSystemPath. It then merges those files side by side
' into one combined drawing and prints it. CreatePatternFiles chooses the pieces from
' giGarmentType and the udtStyle fields, switching the shared gActiveCAD and giComponentFlag
' globals before each piece, and sets a gb...File flag only when that piece's save returns True.
' OpenStyle reads those flags to decide which files to merge into CADAll, so it depends on
' CreatePatternFiles having run first. LoadDrawingSymbolFiles loads symbol definition libraries
' into CAD2 and CAD3 for the garment type, and PrintStyle and RePrintStyle configure the print
' form's control and print a saved or caller-named file.
Option Strict Off
Option Explicit On

Module modShowAllPatterns
    ''' <summary>
    ''' Holds the text PrintStyle passes to CustomBox; being module-level, it keeps the last message
    ''' between calls.
    ''' </summary>
    Private sMsg As String = ""

    ''' <summary>
    ''' Draws and saves each pattern piece the current style needs. Every piece follows the same
    ''' sequence: point gActiveCAD (and, where it changes, giComponentFlag) at the piece's control,
    ''' call the drawing routine, run CreateBlocks on that control, then SaveLAS to a fixed name
    ''' under gsSystemPath\Contents. The matching gb...File flag is set only if the save returned
    ''' True. The flags are only ever set to True here, never cleared. A garment type not listed in
    ''' the Select Case produces no files.
    ''' </summary>
    Friend Sub CreatePatternFiles()
        Try
            ' Reused for every save; each If tests only the result of the save just before it.
            Dim bSaved As Boolean

            ' giGarmentType decides the set of pieces: torso only (plus optional pocket) for
            ' SweaterSet and Sloper, torso, sleeve, collar, pocket and facing for Blouse and
            ' Jumpsuit, the same plus a lower piece for Dress, and lower plus pocket for Pants and
            ' Skirt.
            Select Case giGarmentType
                Case GarmentType.SweaterSet
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                    ' Sweater sets are drawn through DrawAccessories into the torso control, and
                    ' the result is still saved as Torso.las so OpenStyle can merge it under that
                    ' name.
                    DrawAccessories()
                    CreateBlocks(gActiveCAD)
                    ' gbTorsoFile is set only on a successful save, because OpenStyle merges only
                    ' the files whose flags are True.
                    bSaved = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bSaved Then gbTorsoFile = True
                    ' Only Pocket1 and Pocket5 are checked for sweater sets. The pocket control is
                    ' saved without a CreateBlocks pass here, as in every pocket branch below.
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket5 > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bSaved = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bSaved Then gbPocketFile = True
                    End If
                Case GarmentType.Sloper
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                    ' Slopers produce a single torso file and no other component file.
                    DrawSlopers()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bSaved Then gbTorsoFile = True
                ' The torso is always drawn and saved first; the sleeve, collar, pocket and facing
                ' pieces follow only when the style fields call for them.
                Case GarmentType.Blouse                             'Blouse, Jacket, Coat...
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                    DrawBlouse()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bSaved Then gbTorsoFile = True
                    ' SleeveStyle values 24, 27 and 38 produce no sleeve file at all. Values 22
                    ' and 23 never call DrawSleeve. DrawSleeveCuff runs only when SleeveCuff > 0,
                    ' yet CreateBlocks and the save happen either way, so gbSleeveFile can be set
                    ' without any sleeve drawing call.
                    Select Case udtStyle.SleeveStyle
                        Case = 24, 27, 38
                        Case = 22, 23
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bSaved Then gbSleeveFile = True
                        Case Else
                            ' For every other SleeveStyle, including 0, the UStyle text "Warm Up"
                            ' takes the same cuff-only path as values 22 and 23. A Warm Up style
                            ' with SleeveStyle 0 therefore still gets a Sleeve.las.
                            Select Case udtStyleText.UStyle
                                Case "Warm Up"
                                    gActiveCAD = CADSleeve
                                    If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                                    CreateBlocks(gActiveCAD)
                                    bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                    If bSaved Then gbSleeveFile = True
                                Case Else
                                    ' A full sleeve is drawn only when SleeveStyle is positive and
                                    ' gbComboFacing is False. With SleeveStyle 0 or negative, or a
                                    ' combined facing, the sleeve file is left out.
                                    If (udtStyle.SleeveStyle > 0) And Not gbComboFacing Then
                                        gActiveCAD = CADSleeve
                                        DrawSleeve()
                                        CreateBlocks(gActiveCAD)
                                        bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                        If bSaved Then gbSleeveFile = True
                                    End If
                            End Select
                    End Select
                    ' Any non-zero CollarStyle, negative included, draws a collar. For the blouse,
                    ' giComponentFlag stays Torso while the collar is drawn, unlike the dress
                    ' branch.
                    If udtStyle.CollarStyle <> 0 Then
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bSaved = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bSaved Then gbCollarFile = True
                    End If
                    ' Nine pocket fields are checked, so any one of them being positive gives a
                    ' pocket file; if all are zero or negative there is none.
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bSaved = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bSaved Then gbPocketFile = True
                    End If
                    ' From here the facing control is active and the component flag is Facing.
                    ' Both are set back to Torso at the end of the branch, so the blouse branch
                    ' leaves the torso control active, as it began.
                    giComponentFlag = ComponentType.Facing
                    gActiveCAD = CADFacing
                    ' FNeckline picks the facing routine. TwoPieceNeck and FacedCuts make no
                    ' facing file. BandNeck uses BandNeckFacing. BackNeckline, FrontNeckline and
                    ' VNeck all use BackNecklineFacings. Every other neckline falls through to
                    ' DrawFacing.
                    Select Case udtStyle.FNeckline
                        Case NecklineType.TwoPieceNeck, NecklineType.FacedCuts
                        Case NecklineType.BackNeckline
                            ' BackNecklineFacings is followed by CreateBlocks on the facing
                            ' control before saving, the same order used for every other piece.
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case NecklineType.BandNeck
                            BandNeckFacing()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case NecklineType.FrontNeckline, NecklineType.VNeck
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True

                        Case Else
                            ' The "Ballet" style gets a facing only when it has no collar
                            ' (CollarStyle = 0). With a collar, no facing is drawn or saved and
                            ' gbFacingFile is left as it was.
                            Select Case udtStyleText.UStyle
                                Case "Ballet"
                                    If udtStyle.CollarStyle = 0 Then
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bSaved Then gbFacingFile = True
                                    End If
                                Case Else
                                    DrawFacing()
                                    CreateBlocks(gActiveCAD)
                                    bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bSaved Then gbFacingFile = True
                            End Select
                    End Select
                    ' Restores the torso as the active control and component once all optional
                    ' pieces are done.
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                ' Dress draws the bodice into the torso control and the skirt into the lower
                ' control, so one dress can yield both Torso.las and Lower.las.
                Case GarmentType.Dress
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                    DrawDressBodice()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bSaved Then gbTorsoFile = True
                    ' Sleeve rules match the blouse except that "Warm Up" gets no special handling
                    ' here; it follows the SleeveStyle and gbComboFacing test like any other
                    ' style.
                    Select Case udtStyle.SleeveStyle
                        Case = 24, 27, 38
                        Case = 22, 23
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bSaved Then gbSleeveFile = True
                        Case Else
                            If (udtStyle.SleeveStyle > 0) And Not gbComboFacing Then
                                gActiveCAD = CADSleeve
                                DrawSleeve()
                                CreateBlocks(gActiveCAD)
                                bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                If bSaved Then gbSleeveFile = True
                            End If
                    End Select
                    If udtStyle.CollarStyle <> 0 Then
                        ' Unlike the blouse and jumpsuit, the dress collar is drawn with
                        ' giComponentFlag already set to Facing.
                        giComponentFlag = ComponentType.Facing
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bSaved = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bSaved Then gbCollarFile = True
                    End If
                    ' The skirt portion is always drawn and saved for a dress, whatever the
                    ' sleeve, collar or pocket choices.
                    giComponentFlag = ComponentType.Lower
                    gActiveCAD = CADLower
                    DrawDressSkirt()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bSaved Then gbLowerFile = True

                    ' The pocket is drawn after the skirt, so when the pocket starts, gActiveCAD
                    ' moves from the lower control to the pocket control.
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bSaved = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bSaved Then gbPocketFile = True
                    End If
                    giComponentFlag = ComponentType.Facing
                    gActiveCAD = CADFacing
                    ' The same neckline facing rules as the blouse apply, including the
                    ' Ballet-with-collar exception.
                    Select Case udtStyle.FNeckline
                        Case NecklineType.TwoPieceNeck, NecklineType.FacedCuts
                        Case NecklineType.BackNeckline
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case NecklineType.BandNeck
                            BandNeckFacing()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case NecklineType.FrontNeckline, NecklineType.VNeck
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Ballet"
                                    If udtStyle.CollarStyle = 0 Then
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bSaved Then gbFacingFile = True
                                    End If
                                Case Else
                                    DrawFacing()
                                    CreateBlocks(gActiveCAD)
                                    bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bSaved Then gbFacingFile = True
                            End Select
                    End Select
                    ' The dress branch also ends with the torso control active, even though the
                    ' skirt was drawn last into the lower control.
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                ' Jumpsuit draws the whole body into the torso control and makes no Lower.las. Its
                ' sleeve, collar, pocket and facing rules otherwise match the blouse, except that
                ' "Warm Up" gets no special sleeve handling.
                Case GarmentType.Jumpsuit
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                    DrawJumpsuit()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADTorso.SaveLAS(gsSystemPath & "\Contents\Torso.las")
                    If bSaved Then gbTorsoFile = True
                    Select Case udtStyle.SleeveStyle
                        Case = 24, 27, 38
                        Case = 22, 23
                            gActiveCAD = CADSleeve
                            If udtStyle.SleeveCuff > 0 Then DrawSleeveCuff()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                            If bSaved Then gbSleeveFile = True
                        Case Else
                            If (udtStyle.SleeveStyle > 0) And Not gbComboFacing Then
                                gActiveCAD = CADSleeve
                                DrawSleeve()
                                CreateBlocks(gActiveCAD)
                                bSaved = CADSleeve.SaveLAS(gsSystemPath & "\Contents\Sleeve.las")
                                If bSaved Then gbSleeveFile = True
                            End If
                    End Select
                    ' As in the blouse, giComponentFlag stays Torso while the jumpsuit collar is
                    ' drawn.
                    If udtStyle.CollarStyle <> 0 Then
                        gActiveCAD = CADCollar
                        DrawCollar()
                        CreateBlocks(gActiveCAD)
                        bSaved = CADCollar.SaveLAS(gsSystemPath & "\Contents\Collar.las")
                        If bSaved Then gbCollarFile = True
                    End If
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bSaved = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bSaved Then gbPocketFile = True
                    End If
                    ' Facing selection repeats the blouse rules, and the branch again ends by
                    ' returning to the torso control.
                    giComponentFlag = ComponentType.Facing
                    gActiveCAD = CADFacing
                    Select Case udtStyle.FNeckline
                        Case NecklineType.TwoPieceNeck, NecklineType.FacedCuts
                        Case NecklineType.BackNeckline
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case NecklineType.BandNeck
                            BandNeckFacing()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case NecklineType.FrontNeckline, NecklineType.VNeck
                            BackNecklineFacings()
                            CreateBlocks(gActiveCAD)
                            bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                            If bSaved Then gbFacingFile = True
                        Case Else
                            Select Case udtStyleText.UStyle
                                Case "Ballet"
                                    If udtStyle.CollarStyle = 0 Then
                                        DrawFacing()
                                        CreateBlocks(gActiveCAD)
                                        bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                        If bSaved Then gbFacingFile = True
                                    End If
                                Case Else
                                    DrawFacing()
                                    CreateBlocks(gActiveCAD)
                                    bSaved = CADFacing.SaveLAS(gsSystemPath & "\Contents\Facing.las")
                                    If bSaved Then gbFacingFile = True
                            End Select
                    End Select
                    giComponentFlag = ComponentType.Torso
                    gActiveCAD = CADTorso
                ' Pants and skirts start on the lower control with giComponentFlag set to Lower,
                ' and never create torso, sleeve, collar or facing files.
                Case GarmentType.Pants
                    giComponentFlag = ComponentType.Lower
                    gActiveCAD = CADLower
                    DrawPants()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bSaved Then gbLowerFile = True

                    ' The same nine pocket fields decide the pocket file for lower garments.
                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bSaved = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bSaved Then gbPocketFile = True
                    End If
                    ' Makes the lower control active again after a possible switch to the pocket
                    ' control; giComponentFlag is left at Lower.
                    gActiveCAD = CADLower
                Case GarmentType.Skirt
                    giComponentFlag = ComponentType.Lower
                    gActiveCAD = CADLower
                    ' Skirts follow the same lower-then-pocket sequence as pants, with DrawSkirt
                    ' in place of DrawPants.
                    DrawSkirt()
                    CreateBlocks(gActiveCAD)
                    bSaved = CADLower.SaveLAS(gsSystemPath & "\Contents\Lower.las")
                    If bSaved Then gbLowerFile = True

                    If (udtStyle.Pocket1 > 0) Or (udtStyle.Pocket2 > 0) Or (udtStyle.Pocket3 > 0) Or (udtStyle.Pocket4 > 0) Or (udtStyle.Pocket5 > 0) Or (udtStyle.Pocket6 > 0) Or (udtStyle.Pocket7 > 0) Or (udtStyle.Pocket8 > 0) Or (udtStyle.LPocket > 0) Then
                        gActiveCAD = CADPocket
                        DrawPocket()
                        bSaved = CADPocket.SaveLAS(gsSystemPath & "\Contents\Pocket.las")
                        If bSaved Then gbPocketFile = True
                    End If
                    gActiveCAD = CADLower
            End Select

        Catch ex As Exception
            ' An exception stops the remaining pieces. Flags already set for pieces saved before
            ' the failure stay True, so OpenStyle still merges those files.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Resets CAD2 and CAD3 and loads the symbol definition files for the current garment type into
    ''' both, then calls the matching Get...Drawing routine. Each file name is gsDrawingsPath with
    ''' the name appended directly, so gsDrawingsPath must already end with a path separator. For a
    ''' path of Drawings\, the first blouse file is Drawings\TopSymbols.las. An unlisted garment
    ''' type loads nothing and calls no drawing routine.
    ''' </summary>
    Friend Sub LoadDrawingSymbolFiles()
        'this function loads the appropriate symbol files for the open style.
        Dim sFileName As String = ""
        Dim bLoaded As Boolean = False

        Try
            ' CAD1 gets only view settings: text height from udtText, preview mode on, and
            ' construction points, handle points and scroll bars off. It is never cleared or given
            ' symbol files here.
            CAD1.SetTextHeight(-1, udtText.TextHeight)
            CAD1.SetConstructionPoint(False)
            CAD1.SetPreviewMode(True)
            CAD1.ShowScrollBars(False)
            CAD1.SetHandlePoint(False)

            ' CAD2 and CAD3 are cleared and their erased entities purged before definitions are
            ' unloaded. With the drawings empty, no symbol is in use, so the unload step can drop
            ' definitions left from a previously opened garment type before the new ones arrive.
            CAD2.ClearDrawing()
            CAD2.PurgeErased()
            CAD2.UnloadUnusedSymbolDefinitions()
            CAD2.SetConstructionPoint(False)
            CAD3.ClearDrawing()
            CAD3.PurgeErased()
            CAD3.UnloadUnusedSymbolDefinitions()
            CAD3.SetConstructionPoint(False)


            ' The same view settings go to all three controls after the reset, so CAD2 and CAD3
            ' get them as well as CAD1.
            CAD1.SetTextHeight(-1, udtText.TextHeight)
            CAD1.SetConstructionPoint(False)
            CAD1.SetPreviewMode(True)
            CAD1.ShowScrollBars(False)
            CAD1.SetHandlePoint(False)

            CAD2.SetTextHeight(-1, udtText.TextHeight)
            CAD2.SetConstructionPoint(False)
            CAD2.SetPreviewMode(True)
            CAD2.ShowScrollBars(False)
            CAD2.SetHandlePoint(False)

            CAD3.SetTextHeight(-1, udtText.TextHeight)
            CAD3.SetConstructionPoint(False)
            CAD3.SetPreviewMode(True)
            CAD3.ShowScrollBars(False)
            CAD3.SetHandlePoint(False)

            ' Every library is loaded into both CAD2 and CAD3, so within this routine the two
            ' controls receive the same set of definitions. bLoaded is overwritten by each call.
            Select Case giGarmentType
                Case GarmentType.SweaterSet
                    sFileName = gsDrawingsPath & "KnitsAccessories.las"
                    ' Sweater sets and slopers each need a single library.
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    GetAccessoriesDrawing()
                Case GarmentType.Sloper
                    sFileName = gsDrawingsPath & "SloperSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    GetSloperDrawing()
                ' Blouse and Dress load the same twelve libraries in the same order, from
                ' TopSymbols through SideseamSymbols.
                Case GarmentType.Blouse
                    sFileName = gsDrawingsPath & "TopSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "NecklineSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "CollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SkirtSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "HemlineSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SideseamSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    ' The drawing routine for the garment is called only after all of its
                    ' libraries are in both controls.
                    GetBlouseDrawing()
                Case GarmentType.Dress
                    sFileName = gsDrawingsPath & "TopSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "NecklineSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "CollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SkirtSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "HemlineSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SideseamSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    GetDressDrawing()
                ' Jumpsuit drops the skirt and hemline libraries and adds PantSymbols and
                ' PantHemlines. It keeps the top, dart, neckline, collar, sleeve, pocket and side
                ' seam sets, for twelve files in all.
                Case GarmentType.Jumpsuit
                    sFileName = gsDrawingsPath & "TopSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PantSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PantHemlines.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "NecklineSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "CollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "RaglanCollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "LapelCollarSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SleeveCuffSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)

                    sFileName = gsDrawingsPath & "SideseamSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    GetJumpsuitDrawing()
                ' Pants load four libraries and no side seam set; skirts load five, including
                ' SideseamSymbols.
                Case GarmentType.Pants
                    sFileName = gsDrawingsPath & "PantSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PantHemlines.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    GetPantsDrawing()
                Case GarmentType.Skirt
                    sFileName = gsDrawingsPath & "SkirtSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "DartSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "HemlineSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "PocketSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    sFileName = gsDrawingsPath & "SideseamSymbols.las"
                    bLoaded = CAD2.LoadDXFDefs(sFileName)
                    bLoaded = CAD3.LoadDXFDefs(sFileName)
                    GetSkirtDrawing()
            End Select

        Catch ex As Exception
            ' A failure in any load or drawing call stops the remaining loads for this garment
            ' type, and the error goes to GeneralError under this routine's name.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Combines the saved component files into CADAll, placing each new piece to the right of what
    ''' is already there. For each file to merge, if CADAll is not empty, it selects everything,
    ''' zooms to the selection, reads the zoom bounds into BP0 and BP1, adds 1 to BP1.X and uses
    ''' that as the merge X. For example, if the bounds give BP1.X = 30, the next file merges at X =
    ''' 31. The merge Y never changes, because only PBSize.X is updated.
    ''' </summary>
    Friend Sub OpenStyle()
        Dim bSelected As Boolean
        Dim BP0 As Point2d
        Dim BP1 As Point2d
        Dim sFileName As String
        Dim PBSize As Point2d

        Try
            ' gActiveCAD is switched to CADAll, replacing whichever component control
            ' CreatePatternFiles left active.
            gActiveCAD = CADAll

            gActiveCAD.ClearDrawing()
            ' Sweater sets merge Torso.las without checking gbTorsoFile, then Pocket.las if its
            ' flag is set. Every other type merges Torso, Sleeve, Collar, Lower, Pocket and Facing
            ' in that order, each only when its flag is True.
            If giGarmentType = GarmentType.SweaterSet Then
                ' When the drawing is empty the bounds step is skipped, so the first piece is
                ' merged at PBSize's starting position.
                If Not CADAll.IsDrawingEmpty Then
                    bSelected = CADAll.SelectAll()
                    CADAll.ZoomSelectedTool()
                    GetCurrentZoomBP(BP0, BP1)
                    BP1.X = BP1.X + 1
                    PBSize.X = BP1.X
                End If
                sFileName = gsSystemPath & "\Contents\Torso.las"
                ' MergeDXFWithPoint adds the file's contents to CADAll at the computed X instead
                ' of replacing what is already there, which is what lets the pieces accumulate.
                CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                If gbPocketFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Pocket.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
            Else
                If gbTorsoFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Torso.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
                ' Each merge is followed by DeSelectAll, so no selection carries from one step to
                ' the next, and the combined drawing ends up unselected.
                bSelected = CADAll.DeSelectAll()
                If gbSleeveFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Sleeve.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
                bSelected = CADAll.DeSelectAll()
                If gbCollarFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Collar.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
                bSelected = CADAll.DeSelectAll()
                If gbLowerFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Lower.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
                bSelected = CADAll.DeSelectAll()
                If gbPocketFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Pocket.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
                bSelected = CADAll.DeSelectAll()
                If gbFacingFile Then
                    If Not CADAll.IsDrawingEmpty Then
                        bSelected = CADAll.SelectAll()

                        CADAll.ZoomSelectedTool()
                        GetCurrentZoomBP(BP0, BP1)
                        BP1.X = BP1.X + 1
                        PBSize.X = BP1.X
                    End If
                    sFileName = gsSystemPath & "\Contents\Facing.las"
                    CADAll.MergeDXFWithPoint(sFileName, PBSize.X, PBSize.Y)
                End If
            End If
            bSelected = CADAll.DeSelectAll()
            ' With all pieces merged and deselected, NonOverlapSymbols(2) runs over the whole
            ' drawing, then the view zooms to show everything.
            CADAll.NonOverlapSymbols(2)
            CADAll.ZoomAllTool()
            ' KillTempFiles comes last, after every merge has read its file.
            KillTempFiles()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints the drawing on frmPrint.CADAll in retail mode. It first builds the print help page
    ''' and asks about missing seam allowances when that reminder is on. It refuses to print the
    ''' sample measurement chart. It then saves the drawing to a .las named after the style,
    ''' configures the control's print settings, prints that file and deletes it.
    ''' </summary>
    Friend Sub PrintStyle()
        Dim bSaved As Boolean = False
        Dim sFileName As String = ""
        Dim iResponse As Integer = 0

        Try
            ' The help page is generated before anything else, so gsPrintHelpHTML is ready when it
            ' is handed to SetPrintHelpFile below.
            GeneratePrintScreenHelpHTML()
            ' When no seam allowance is set (SeamAll = 0) and the PrintNoSeams reminder is on,
            ' Reminder is set to 3 and the result of Reminders(2) decides. Otherwise iResponse is
            ' set to 2 directly, and 2 is the only value that lets printing go ahead below.
            If udtSetting.SeamAll = 0 And udtReminders.PrintNoSeams Then
                udtReminders.Reminder = 3
                iResponse = Reminders(2)
            Else
                iResponse = 2
            End If

            'For Sample String:
            If gsLastName = "Measurements" And gsFirstName = "Sample" Then
                ' The sample-chart check runs after the seam reminder, so that reminder can appear
                ' before printing is refused. Exit Sub then leaves without saving, printing or
                ' deleting anything.
                sMsg = "The Sample Measurement chart is currently loaded.  Patterns drafted from the Sample Measurements cannot be printed.  Please load another measurement chart."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' Outside retail mode, or when the response is not 2, nothing is saved or printed and
            ' sFileName stays empty, so the Kill below is skipped.
            If gbRetailMode Then
                If iResponse = 2 Then
                    ' An empty drawing is not saved, and PrintFile is then called with an empty
                    ' file name.
                    If Not frmPrint.CADAll.IsDrawingEmpty Then
                        ' The temporary file is named with udtStyle.StyleName inside the Contents
                        ' folder and is removed by the Kill after PrintFile returns.
                        sFileName = gsSystemPath & "\Contents\" & udtStyle.StyleName & ".las"
                        bSaved = frmPrint.CADAll.SaveLAS(sFileName)
                    Else
                        sFileName = ""
                    End If

                    ' PrintScale is reset to 0 in udtPrint on every print, so any stored scale is
                    ' replaced before it is passed to SetPrintScale.
                    udtPrint.PrintScale = 0
                    frmPrint.CADAll.SetPrintHelpFile(gsPrintHelpHTML)
                    ' Points the control at the Reprints\SE folder under Contents; RePrintStyle
                    ' sets the same folder, so both routines share it.
                    frmPrint.CADAll.SetRestorePrintFolder(gsSystemPath & "\Contents\Reprints\SE\")
                    frmPrint.CADAll.SetPrintScale(udtPrint.PrintScale)
                    frmPrint.CADAll.SetPrintAllToBlack(udtPrint.AllToBlack)
                    frmPrint.CADAll.SetPrintLineWidth(udtPrint.LineWidth)
                    ' All print settings are applied before PrintFile is called. With reference
                    ' marks switched off, -1 is passed as the mark style.
                    frmPrint.CADAll.SetPrintSetup(True)
                    frmPrint.CADAll.EnablePrintScale(True)
                    frmPrint.CADAll.EnableTileSelect(True)
                    frmPrint.CADAll.EnablePieceSelect(True)
                    If udtPrint.PrintMarks Then
                        frmPrint.CADAll.SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                    Else
                        frmPrint.CADAll.SetPrintReferenceMarkStyle(CShort(-1))
                    End If
                    frmPrint.CADAll.PrintFile(sFileName)
                End If
            End If
            ' Only a name set by the save step is non-empty here, so Kill touches only the
            ' temporary style file written by this call.
            If sFileName <> "" Then Kill(sFileName)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Prints an existing file named by the caller using the same retail-mode settings as
    ''' PrintStyle. It does not set a help file, save the drawing or delete sPrintFileName, and it
    ''' turns on SetReprint before PrintFile.
    ''' </summary>
    Friend Sub RePrintStyle(sPrintFileName As String)
        Try
            ' PrintScale is forced to 0 here too, even outside retail mode where nothing is
            ' printed.
            udtPrint.PrintScale = 0
            If gbRetailMode Then
                With frmPrint.CADAll
                    .SetRestorePrintFolder(gsSystemPath & "\Contents\Reprints\SE\")
                    .SetPrintScale(udtPrint.PrintScale)
                    .SetPrintAllToBlack(udtPrint.AllToBlack)
                    .SetPrintLineWidth(udtPrint.LineWidth)
                    .SetPrintSetup(True)
                    .EnablePrintScale(True)
                    .EnableTileSelect(True)
                    .EnablePieceSelect(True)
                    If udtPrint.PrintMarks Then
                        .SetPrintReferenceMarkStyle(udtPrint.PrintMarkStyle)
                    Else
                        .SetPrintReferenceMarkStyle(CShort(-1))
                    End If
                    ' SetReprint(True) is the one setting PrintStyle does not make, and it is set
                    ' before PrintFile like the others.
                    .SetReprint(True)
                    .PrintFile(sPrintFileName)
                End With
            End If
            ' KillTempFiles runs whether or not retail mode allowed printing.
            KillTempFiles()

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors from any print setting or from PrintFile are reported through GeneralError,
            ' and KillTempFiles is then skipped.
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
