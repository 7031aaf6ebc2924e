' Converts a drawing of pattern pieces into one symbol per layer. ConvertPatterns runs a fixed
' sequence: explode groups and drop short or empty entities, erase layers 195 to 199, remap
' colors, mirror and rotate pieces whose layers pass the XData checks, copy and flip pieces onto
' free layers, then make each occupied layer a symbol named after its number. Layers 100 to 200
' hold source pieces and 201 to 300 receive copies. Most steps filter the selection by layer or
' color, act, then clear the filter and deselect, so each starts with nothing selected; shared
' state sits in globals such as gActiveCAD and gTempEHandles.
Imports CADEngine.NET


Module modAAConvert
#Region "Constant Variables"
    ''' <summary>
    ''' Tag values compared against GetXData results and written with SetXData; XDataWDF also serves
    ''' as the first layer number of the 201 to 300 band searched by GetNextEmptyLayer.
    ''' </summary>
    Friend Const XDataWDF As Integer = 201
    Friend Const XDataMirrorLine As Integer = 202
    Friend Const XDataGrainline As Integer = 203
    Friend Const XDataDoNotCopy As Integer = 204
    Friend Const XDataNumCopies As Integer = 205
    Friend Const XDataPatternName As Integer = 206
    ''' <summary>
    ''' XDataSideLeft through XDataSideNA are the values CopyAndFlip compares against lBodySide to
    ''' choose the L, R or numbered suffix of a copied piece's name.
    ''' </summary>
    Friend Const XDataSideLeft As Integer = 207
    Friend Const XDataSideRight As Integer = 208
    Friend Const XDataSideBoth As Integer = 209
    Friend Const XDataSideNA As Integer = 210
    Friend Const XDataBiasLine As Integer = 211
    Friend Const XDataFlipOnly As Integer = 212
#End Region
#Region "Color Variables"
    ''' <summary>
    ''' These near-black shades draw as black but differ from Color.Black (0,0,0), so a color filter
    ''' such as the colBlack2 pass in ChangeSewLineColors picks them out apart from colSeams.
    ''' </summary>
    Friend colBlack1 As Color = Color.FromArgb(3, 3, 3)
    Friend colBlack2 As Color = Color.FromArgb(5, 5, 5)
    Friend colBlack3 As Color = Color.FromArgb(7, 7, 7)
    Friend colCutLines As Color = Color.DodgerBlue
    Friend colSeams As Color = Color.Black
    ''' <summary>
    ''' Module fields initialize in declaration order, so this alias and the ones below take the
    ''' value of a field declared above them; moving an alias above its source would leave it
    ''' holding an empty Color.
    ''' </summary>
    Friend colHemlineSeam As Color = colSeams
    Friend colSewLines As Color = Color.Green
    Friend colHemline As Color = colBlack2
    Friend colText As Color = colBlack1
    Friend colMarking As Color = Color.DimGray
    Friend colButtonHole As Color = colBlack1
    Friend colPleats As Color = Color.Crimson
    Friend colMirror As Color = Color.Purple
    Friend colGrainline As Color = Color.RoyalBlue
    Friend colBiasGrainline As Color = Color.Olive
#End Region
#Region "Convert Patterns"
    ''' <summary>
    ''' Each step selects and filters for itself, so the call order is the only coupling: ungrouping
    ''' must come before the layer-based passes, mirroring comes before bias rotation so a piece
    ''' marked for both is mirrored then rotated, and copies are made before CreateBlocks so layers
    ''' 201 to 300 are already filled when blocks are built.
    ''' </summary>
    Friend Sub ConvertPatterns(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim sName As String = ""
        Dim i As Integer = 0
        Dim bUOON As Boolean = False
        Try
            ' The control stays hidden for the whole run; Finally shows it again and clears
            ' gbWDFConvertFlag even when a step throws.
            gCAD.Visible = 0
            gbWDFConvertFlag = True
            ' UngroupPatterns only explodes when something is selected, so this SelectAll is what
            ' makes it act on the whole drawing.
            bResults = gCAD.SelectAll
            UngroupPatterns(gCAD)
            EraseSlopers(gCAD)
            ChangeSewLineColors(gCAD)
            MirrorWDFPatterns(gCAD)
            BiasPatterns(gCAD)
            CopyMultiplePatterns(gCAD)
            CreateBlocks(gActiveCAD)
            ' CheckForAllBlocks returns True when any valid entity is not a symbol reference, so
            ' NonOverlapSymbols(2) runs only when every valid entity is a block.
            If Not CheckForAllBlocks(gCAD) Then gCAD.NonOverlapSymbols(2)
            gCAD.ZoomAllTool()
            ' MirrorPiece and RotateBiasPiece turn preview back on after each piece, so this final
            ' call is what leaves preview off when the conversion ends.
            gCAD.SetPreviewMode(False)
        Catch ex As Exception
            ' GetCurrentMethod().Name yields the enclosing method's name, so GeneralError reports
            ' which step failed; each handler below repeats this pattern.
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        Finally
            gCAD.Visible = 1
            gbWDFConvertFlag = False
        End Try
    End Sub
#End Region
#Region "Ungroup Patterns"
    Friend Sub UngroupPatterns(gCAD As CADControl)
        Dim bResults As Boolean = 0
        gCAD.SetPreviewMode(0) 'always turn preview mode off
        gCAD.SetForceExplode(1)
        'explode 100-199 layers if not already
        If gCAD.IsAnythingSelected Then
            gCAD.ExplodeTool()
            ' After exploding, erased entities are purged and definitions no longer referenced are
            ' unloaded, so the two cleanup passes below walk only live entities.
            gCAD.PurgeErased()
            gCAD.UnloadUnusedSymbolDefinitions()
            bResults = gCAD.DeSelectAll()
            ' Removes entities of line-like kinds shorter than 0.15, then symbol references whose
            ' extents collapse to a single point.
            DeleteInvalidObjects()
            DeleteEmptySymbolDefinitions()
        End If
    End Sub
#End Region
#Region "Mirror WDF Patterns"
    ''' <summary>
    ''' Visits layers 100 to 300 inclusive, skipping empty ones via GetLayerHasData; a layer passing
    ''' CheckForMirrorLine goes to MirrorPiece with the shared points gdpP0 and gdpP1.
    ''' </summary>
    Friend Sub MirrorWDFPatterns(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim iLayerNum As Integer = 0
        Try
            iLayerNum = 100
            Do
                ' Clearing the selection on each pass means a layer's check and mirror never
                ' inherit entities selected for the previous layer.
                bResults = gCAD.DeSelectAll
                bResults = gCAD.GetLayerHasData(iLayerNum)
                If bResults Then
                    If CheckForMirrorLine(iLayerNum) Then
                        MirrorPiece(iLayerNum, gdpP0, gdpP1)
                    End If
                End If
                iLayerNum = iLayerNum + 1
            Loop While iLayerNum <= 300
            gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Bias Patterns"
    ''' <summary>
    ''' Same layer walk as MirrorWDFPatterns, but layers passing CheckForBiasGrainLine are handed to
    ''' RotateBiasPiece with gdpP0.
    ''' </summary>
    Friend Sub BiasPatterns(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim iLayerNum As Integer = 0
        Try
            iLayerNum = 100
            Do
                bResults = gCAD.DeSelectAll
                bResults = gCAD.GetLayerHasData(iLayerNum)
                If bResults Then
                    If CheckForBiasGrainLine(iLayerNum) Then
                        RotateBiasPiece(iLayerNum, gdpP0)
                    End If
                End If
                iLayerNum = iLayerNum + 1
            Loop While iLayerNum <= 300
            gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Rotate Bias Piece"
    ''' <summary>
    ''' Selects every entity on one layer through the selection filter and rotates the selection by
    ''' gd45Angle about dpP0; the rotation runs only when SelectAll reports success.
    ''' </summary>
    Friend Sub RotateBiasPiece(lLayerNum As Integer, dpP0 As Point2d)
        Dim bResults As Boolean = 0
        Try
            gActiveCAD.SetPreviewMode(0)
            bResults = gActiveCAD.DeSelectAll
            ' The layer is made current, and only the layer position of the filter carries a value
            ' while the others are -1, so selection is by layer alone.
            Call gActiveCAD.SetLayer(-1, lLayerNum)
            bResults = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            Call gActiveCAD.SetSelectionFilterActive(True)
            bResults = gActiveCAD.SelectAll
            If bResults Then Call RotateSelectedBP(dpP0, gd45Angle)
            ' The filter is cleared and deactivated afterwards because later passes call SelectAll
            ' expecting either the whole drawing or a filter of their own.
            Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(False)
            bResults = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
            gActiveCAD.SetPreviewMode(1)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Copy Multiples/Flip Patterns"
    ''' <summary>
    ''' Walks source layers 100 to 200 only; copies land on layers 201 and up, so they are never
    ''' revisited and copied again. A layer with a mirror line and a copy count gets that many
    ''' flipped copies; a flip-only layer is mirrored in place; a layer with neither a mirror line
    ''' nor a do-not-copy mark gets its counted copies, with bFlip from IsEvenNum, or one flipped
    ''' copy when it has no count; every other layer is left alone.
    ''' </summary>
    Private Sub CopyMultiplePatterns(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim lLayerNum As Long = 0
        Dim iCopyCount As Integer = 0
        Dim lNumCopies As Long = 0
        Dim sPatternName As String = ""
        Dim lBodySide As Long = -1
        Dim dpCenterPt As Point2d
        ' Stays False in this method, so CopyAndFlip renames copied pattern text instead of taking
        ' its copy-tool branch.
        Dim bCopyTool As Boolean = 0
        Try
            lLayerNum = 100
            Do
                bResults = gCAD.DeSelectAll
                bResults = gCAD.GetLayerHasData(lLayerNum)
                ' Runs before the empty-layer check; on a layer with no pattern-name text the
                ' ByRef name and side keep the values left by an earlier layer.
                Call GetPatternXData(gCAD, lLayerNum, sPatternName, lBodySide)
                If bResults Then
                    If CheckForMirrorLine(lLayerNum) And CheckForNumCopies(lLayerNum, lNumCopies) Then
                        iCopyCount = 0
                        ' A count of 0 makes no copies, since 0 <= -1 is false; a count of 2 calls
                        ' CopyAndFlip twice, and each call puts its copy on its own next empty
                        ' layer.
                        Do While iCopyCount <= lNumCopies - 1
                            Call CopyAndFlip(lLayerNum, True, sPatternName, lBodySide, bCopyTool, dpCenterPt)
                            iCopyCount += 1
                        Loop
                    Else
                        If CheckForFlipOnly(lLayerNum) Then
                            'flip the piece only and don not copy is always false
                            bResults = gActiveCAD.DeSelectAll()
                            bResults = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
                            Call gActiveCAD.SetSelectionFilterActive(1)
                            bResults = gActiveCAD.SelectAll()
                            If gActiveCAD.IsAnythingSelected() Then
                                Call FlipVertical()
                            End If
                        Else
                            'not mirror line and copy
                            If Not CheckForMirrorLine(lLayerNum) And Not CheckForDoNotCopy(lLayerNum) Then
                                'do not copy is not present, so either copy twice or copy original
                                If CheckForNumCopies(lLayerNum, lNumCopies) Then 'find number of copies
                                    iCopyCount = 0
                                    Do While iCopyCount <= lNumCopies - 1
                                        ' bFlip comes from IsEvenNum on the zero-based counter 0,
                                        ' 1, 2, so the flip of each copy follows the parity that
                                        ' function reports.
                                        Call CopyAndFlip(lLayerNum, IsEvenNum(iCopyCount), sPatternName, lBodySide, bCopyTool, dpCenterPt)
                                        iCopyCount += 1
                                    Loop
                                Else 'Copy original only
                                    ' Without a count, the piece gets a single flipped copy.
                                    Call CopyAndFlip(lLayerNum, True, sPatternName, lBodySide, bCopyTool, dpCenterPt)
                                End If
                            End If 'mirror line not present and do not copy not present
                        End If 'flip only not present
                    End If 'mirror line and num copies
                End If 'anything on layer
                ' The loop condition is <= 200, so layer 200 is included.
                lLayerNum += 1
            Loop While lLayerNum <= 200
            Call gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Copies each entity of one layer, one at a time, shifted 3 units along X onto the next empty
    ''' layer in 201 to 300. It relabels the copied pattern-name text with a side suffix and, when
    ''' bFlip is set, mirrors the new layer as a whole. The target layer is chosen once per call, so
    ''' every entity of this copy shares it, and the next call takes the next free layer.
    ''' </summary>
    Friend Sub CopyAndFlip(lLayerNum As Long, bFlip As Boolean, sPatternNameOrig As String, lBodySide As Long, bCopyTool As Boolean, CenterPt As Point2d)
        'translate 3 inches then mirror along y-axis
        'do not copy layer 202 indicates piece does not get copied
        Dim bResults As Boolean = 0
        Dim lEraseMirrorTextHandle As Long
        Dim lXDxataTextHandle As Long
        Dim lLayerFlip As Long = 201
        Dim ptP1 As Point2d
        Dim ptP2 As Point2d
        Dim lNewPieceLayer As Long = -1
        Dim lNewPieceFirst As Long = -1
        Dim lNewPieceLast As Long = -1
        Dim lCurrentEHandle As Long = -1
        Dim lSelectionCount As Long = -1
        Dim lValueX As Long = -1
        Dim sPieceText As String = ""
        Dim sNewPatternName As String = ""
        Dim sPatternName As String = " - X"
        Dim sLeftRight As String = ""
        Dim sNewPieceName As String = ""
        ' Static keeps this counter across calls and layers for the module's lifetime; it numbers
        ' Both and NA copies " - 1", " - 2" and so on, and nothing here resets it.
        Static lCHNum As Integer = 1
        Dim dTextHeight As Double = 0.25

        Try
            'make a copy translate and maybe flip
            'move the selected item to empty layer if there is one
            gActiveCAD.SetPreviewMode(0) 'always turn preview mode off
            ' Taken before any copy is made; if every layer 201 to 300 already holds data,
            ' GetNextEmptyLayer returns 0, and that is the layer passed to SetLayer below.
            lNewPieceLayer = GetNextEmptyLayer()
            bResults = gActiveCAD.DeSelectAll
            bResults = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            Call gActiveCAD.SetSelectionFilterActive(1)
            bResults = gActiveCAD.SelectAll
            ' The handles are captured into gTempEHandles before copying, because each copy adds
            ' entities and the per-entity SetSelected calls below replace the selection.
            lSelectionCount = gActiveCAD.GetSelectionCount
            Call GetEHandles(lSelectionCount)
            Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(0)
            bResults = gActiveCAD.DeSelectAll
            ' The loop runs from 0 to count - 1, so an empty layer gives a count of 0 and makes no
            ' copies.
            For iLoopCount1 As Integer = 0 To lSelectionCount - 1
                'translate selection 3" along x-axis
                Dim lHandle As Long = gTempEHandles(iLoopCount1)
                Dim pointInt As Integer = 0
                'get first valid point of the object - this is always the incoming point exception is circles 
                Call GetPointBP(lHandle, pointInt, ptP1)
                ' Example: a first point of (10, 5) gives ptP2 = (13, 5), a shift of 3 along X
                ' with Y unchanged.
                ptP2.X = ptP1.X + 3 'got old x value for mirror copy
                ptP2.Y = ptP1.Y
                ' Only this one entity is selected, so CopySelectedBP copies it alone.
                bResults = gActiveCAD.SetSelected(gTempEHandles(iLoopCount1), True)
                If gActiveCAD.IsAnythingSelected Then Call CopySelectedBP(ptP1, ptP2, 1)
                ' Last returns the newest entity, taken as the copy just made; the renaming below
                ' writes the copy through this handle and the source through
                ' gTempEHandles(iLoopCount1).
                bResults = gActiveCAD.Last(lCurrentEHandle)
                lValueX = gActiveCAD.GetKind(gTempEHandles(iLoopCount1))
                If lValueX = EntPM_TEXT Then
                    If bCopyTool = 0 Then
                        ' XData slot 1 of the source text holds its tag; only text tagged
                        ' XDataPatternName is relabeled, and any other text is copied unchanged.
                        lXDxataTextHandle = gActiveCAD.GetXData(gTempEHandles(iLoopCount1), 1L)
                        If lXDxataTextHandle = XDataPatternName Then 'only do once
                            ' Example for pattern Sleeve: Left with bFlip True labels the copy
                            ' "Pattern: Sleeve - L" and the original "Pattern: Sleeve - R"; Right
                            ' with bFlip True gives the copy R and the original L. A side value
                            ' outside the listed cases relabels nothing.
                            Select Case lBodySide
                                Case XDataSideLeft
                                    If bFlip Then
                                        sLeftRight = " - L"
                                        sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                        gActiveCAD.SetTextString(lCurrentEHandle, sPieceText)
                                    Else
                                        sLeftRight = " - R"
                                        sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                        gActiveCAD.SetTextString(lCurrentEHandle, sPieceText)
                                    End If
                                    'rename original - does not change if not needed
                                    sLeftRight = " - R"
                                    sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                    gActiveCAD.SetTextString(gTempEHandles(iLoopCount1), sPieceText)
                                Case XDataSideRight
                                    If bFlip Then
                                        sLeftRight = " - R"
                                        sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                        gActiveCAD.SetTextString(lCurrentEHandle, sPieceText)
                                    Else
                                        sLeftRight = " - L"
                                        sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                        gActiveCAD.SetTextString(lCurrentEHandle, sPieceText)
                                    End If
                                    'rename original - does not change if not needed
                                    sLeftRight = " - L"
                                    sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                    gActiveCAD.SetTextString(gTempEHandles(iLoopCount1), sPieceText)
                                ' Both and NA pieces get a running number instead of a side, such
                                ' as "Pattern: Sleeve - 3", and only the copy is relabeled.
                                Case XDataSideBoth, XDataSideNA
                                    sLeftRight = " - " & lCHNum.ToString
                                    lCHNum = lCHNum + 1
                                    sPieceText = "Pattern: " & sPatternNameOrig & sLeftRight
                                    gActiveCAD.SetTextString(lCurrentEHandle, sPieceText)
                            End Select
                        End If 'name
                    Else
                        'this is for the copy tool
                        If bCopyTool Then
                            ' Copy-tool branch: the source text's height is set through
                            ' SetTextHeight with handle -1, and then a new "Pattern: Unknown"
                            ' label is added at CenterPt.
                            dTextHeight = gActiveCAD.GetTextHeight(gTempEHandles(iLoopCount1))
                            Dim strText As String = "Pattern: Unknown"
                            Call gActiveCAD.SetTextHeight(-1, dTextHeight)
                            Call AddTextBP(CenterPt, strText)
                        End If
                    End If
                End If

                ' Last again returns the newest entity, which is moved to the new layer, so the
                ' copy leaves the source layer and joins the other copies made in this call.
                bResults = gActiveCAD.Last(lNewPieceFirst)
                gActiveCAD.SetLayer(lNewPieceFirst, lNewPieceLayer)
                bResults = gActiveCAD.DeSelectAll
            Next iLoopCount1
            ' Mirroring happens once, after every entity is on the new layer, so the whole piece
            ' flips about one shared center rather than each entity about its own.
            If bFlip Then
                'flip second piece vertically only if copy and flip
                bResults = gActiveCAD.DeSelectAll
                bResults = gActiveCAD.SetSelectionFilter(-1, lNewPieceLayer, -1, -1, -1)
                Call gActiveCAD.SetSelectionFilterActive(1)
                bResults = gActiveCAD.SelectAll
                If gActiveCAD.IsAnythingSelected Then
                    FlipVertical()
                End If
            End If
            bResults = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills gTempEHandles with iCount handles by walking the selection from FirstSelected. ReDim
    ''' makes iCount + 1 slots, so the last slot stays 0. Errors are logged without a dialog.
    ''' </summary>
    Private Sub GetEHandles(iCount As Integer)
        Dim lEHandle As Long = -1
        Dim bResults As Boolean = 0
        Dim iTempCount As Long = -1
        Try
            'this will reduplicate the handles each time erasing then purging must  have change the selection handles
            ReDim gTempEHandles(iCount)
            'first obj in the array needs to be selected obj first
            bResults = gActiveCAD.FirstSelected(lEHandle)
            For iTempCount = 0 To iCount - 1
                gTempEHandles(iTempCount) = lEHandle
                bResults = gActiveCAD.NextSelected(lEHandle)
            Next
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Zooms to the selection so GetCurrentZoomBP returns its bounding window, then mirrors the
    ''' selection about the vertical line through the window's center.
    ''' </summary>
    Private Sub FlipVertical()
        'flip pasted piece over centerline x axis
        Dim dpP0 As Point2d
        Dim dpP1 As Point2d
        Dim dpP2 As Point2d
        Dim dpP3 As Point2d
        Dim bResults As Boolean = 0
        Try
            gActiveCAD.ZoomSelectedTool()
            Call GetCurrentZoomBP(dpP0, dpP1)
            ' Example: a window from (0, 0) to (10, 4) gives dpP2 = (5, 2) and dpP3 = (5, 3), so
            ' the mirror line is x = 5 and the piece swaps left and right within the same extents.
            dpP2.X = dpP0.X + ((dpP1.X - dpP0.X) / 2)
            dpP2.Y = dpP0.Y + ((dpP1.Y - dpP0.Y) / 2)
            dpP3.X = dpP2.X
            dpP3.Y = dpP2.Y + 1
            bResults = gActiveCAD.MirrorSelected(dpP2.X, dpP2.Y, dpP3.X, dpP3.Y, 0)
            gActiveCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Mirror Pieces"
    ''' <summary>
    ''' Selects one layer through the filter, lets DeselectMirrorText erase fold labels and drop the
    ''' other text from the selection, then passes the remaining selection to MirrorSelectedBP with
    ''' dpP0 and dpP1.
    ''' </summary>
    Friend Sub MirrorPiece(lLayerNum As Integer, dpP0 As Point2d, dpP1 As Point2d)
        'flip all items on the layer
        Dim bResults As Boolean = 0
        Try
            gActiveCAD.SetPreviewMode(0)
            bResults = gActiveCAD.DeSelectAll
            Call gActiveCAD.SetLayer(-1, lLayerNum)
            bResults = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            Call gActiveCAD.SetSelectionFilterActive(1)
            bResults = gActiveCAD.SelectAll
            Call DeselectMirrorText()
            ' The If tests the result of SelectAll; DeselectMirrorText runs in between and does
            ' not change bResults.
            If bResults Then Call MirrorSelectedBP(dpP0, dpP1, True)
            Call gActiveCAD.ClearSelectionFilter()
            Call gActiveCAD.SetSelectionFilterActive(0)
            bResults = gActiveCAD.DeSelectAll
            Call gActiveCAD.ZoomAllTool()
            gActiveCAD.SetPreviewMode(1)
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Walks the current selection: text that reads exactly "Foldline", "Fold Line", "Place On
    ''' Fold" or "Place on Fold" is erased, any other text is deselected, and non-text entities stay
    ''' selected. Matching is exact, so "FOLDLINE" or "Fold line" is only deselected.
    ''' </summary>
    Friend Sub DeselectMirrorText()
        Dim lEHandle As Long = -1
        Dim lValue As Long = -1
        Dim bResults As Boolean = 0
        Dim bResults1 As Boolean = 0
        Dim sText As String = ""
        bResults = gActiveCAD.FirstSelected(lEHandle)
        Do While bResults
            lValue = gActiveCAD.GetKind(lEHandle)
            If lValue = EntPM_TEXT Then
                sText = gActiveCAD.GetTextString(lEHandle)
                If sText = "Foldline" Or sText = "Place On Fold" Or
                                      sText = "Place on Fold" Or sText = "Fold Line" Then
                    bResults1 = gActiveCAD.SetErased(lEHandle, True)
                Else
                    bResults1 = gActiveCAD.SetSelected(lEHandle, False)
                End If
            End If
            bResults = gActiveCAD.NextSelected(lEHandle)
        Loop
    End Sub
#End Region
#Region "TEST CODE"
    ''' <summary>
    ''' Recolors every entity drawn in colCutLines to colSeams, the same pass that opens
    ''' ChangeSewLineColors.
    ''' </summary>
    Friend Sub ChangeCutLineToBlack(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim lEHandle As Long = -1
        Dim bResults1 As Boolean = 0

        bResults = gCAD.DeSelectAll
        bResults = gCAD.SetSelectionFilter(-1, -1, colCutLines, -1, -1)
        Call gCAD.SetSelectionFilterActive(1)
        bResults = gCAD.SelectAll
        If bResults Then
            bResults1 = gCAD.FirstSelected(lEHandle)
            Do While bResults1
                Call gCAD.SetColor(lEHandle, colSeams)
                bResults1 = gCAD.NextSelected(lEHandle)
            Loop
        End If
        Call gCAD.ClearSelectionFilter()
        Call gCAD.SetSelectionFilterActive(0)
        bResults = gCAD.DeSelectAll

    End Sub
    ''' <summary>
    ''' Runs one filter pass per source color: cut lines become colSeams, the dark and near-black
    ''' shades become colSewLines, and the pleat, bias grainline, grainline and mirror colors become
    ''' colMarking. None of the three target colors is used as a filter color, so each entity is
    ''' recolored at most once and the order of the passes does not change the result.
    ''' </summary>
    Friend Sub ChangeSewLineColors(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim lEHandle As Long = -1
        Dim bResults1 As Boolean = 0
        Try
            'seams are cut and sew as they are specially colored
            bResults = gCAD.DeSelectAll
            ' Each block clears the selection, filters by one color, recolors what SelectAll
            ' picked by walking FirstSelected and NextSelected, then clears the filter so the next
            ' color starts fresh.
            bResults = gCAD.SetSelectionFilter(-1, -1, colCutLines, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSeams)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkBlue, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll


            bResults = gCAD.DeSelectAll
            ' colBlack2 is also the value of colHemline, so hemlines become sew lines here.
            bResults = gCAD.SetSelectionFilter(-1, -1, colBlack2, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll


            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkGreen, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll


            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, colBlack2, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkRed, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkOrchid, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkGoldenrod, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.CornflowerBlue, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll


            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkSalmon, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkOrange, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkKhaki, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.BlueViolet, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkSlateGray, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkSlateBlue, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkSeaGreen, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkViolet, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, Color.DarkCyan, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colSewLines)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            ' From here on, the marking colors are folded into colMarking.
            bResults = gCAD.SetSelectionFilter(-1, -1, colPleats, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colMarking)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, colBiasGrainline, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colMarking)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, colGrainline, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colMarking)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll

            bResults = gCAD.DeSelectAll
            bResults = gCAD.SetSelectionFilter(-1, -1, colMirror, -1, -1)
            Call gCAD.SetSelectionFilterActive(1)
            bResults = gCAD.SelectAll
            If bResults Then
                bResults1 = gCAD.FirstSelected(lEHandle)
                Do While bResults1
                    Call gCAD.SetColor(lEHandle, colMarking)
                    bResults1 = gCAD.NextSelected(lEHandle)
                Loop
            End If
            Call gCAD.ClearSelectionFilter()
            Call gCAD.SetSelectionFilterActive(0)
            bResults = gCAD.DeSelectAll
            Call gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Erase Slopers"
    ''' <summary>
    ''' Erases everything on layers 195 to 199 inclusive, purging after each layer; it runs before
    ''' mirroring and copying, so nothing on these layers is mirrored or copied.
    ''' </summary>
    Private Sub EraseSlopers(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim iLayerNum As Integer = 0
        Try
            iLayerNum = 195
            Do
                bResults = gCAD.DeSelectAll
                bResults = gCAD.GetLayerHasData(iLayerNum)
                bResults = gCAD.DeSelectAll
                bResults = gCAD.SetSelectionFilter(-1, iLayerNum, -1, -1, -1)
                Call gCAD.SetSelectionFilterActive(1)
                bResults = gCAD.SelectAll
                ' Erasing requires both a successful SelectAll and a non-empty selection.
                If bResults And gCAD.IsAnythingSelected() Then
                    bResults = gCAD.EraseSelected()
                    gCAD.PurgeErased()
                End If
                iLayerNum = iLayerNum + 1
            Loop While iLayerNum <= 199
            gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Get Layer Info"
    ''' <summary>
    ''' Returns the first layer from 100 to 200 that has no data; if all are occupied the loop ends
    ''' without an assignment and the Long default 0 is returned.
    ''' </summary>
    Friend Function GetNextEmptyLayerForConvert() As Long
        Dim iTestLayer As Integer = 0
        'convert pattern layers on 100-200 layers
        iTestLayer = 100
        Do
            If Not gActiveCAD.GetLayerHasData(iTestLayer) Then
                GetNextEmptyLayerForConvert = iTestLayer
                Exit Do
            End If
            iTestLayer += 1
        Loop While iTestLayer <= 200
    End Function
    ''' <summary>
    ''' Same search over 201 to 300, starting at XDataWDF (201), and it also returns 0 when every
    ''' layer is full; CopyAndFlip uses it to place each new piece.
    ''' </summary>
    Friend Function GetNextEmptyLayer() As Long
        'use layers 201 - 300 for pieces that need modification
        'do not use any layer above 300 ever
        Dim iTestLayer As Integer = 0
        iTestLayer = XDataWDF
        Do
            If Not gActiveCAD.GetLayerHasData(iTestLayer) Then
                GetNextEmptyLayer = iTestLayer
                Exit Do
            End If
            iTestLayer += 1
        Loop While iTestLayer <= 300
    End Function
    ''' <summary>
    ''' Returns True as soon as any layer from 0 to 99 holds data, and the default False when all
    ''' 100 are empty.
    ''' </summary>
    Friend Function GetOldLayersHaveData(gCAD As CADControl) As Boolean
        Dim iTestLayer As Integer
        iTestLayer = 0
        Do
            If gCAD.GetLayerHasData(iTestLayer) Then
                GetOldLayersHaveData = True
                Exit Do
            End If
            iTestLayer += 1
        Loop While iTestLayer <= 99
    End Function
    ''' <summary>
    ''' Filters the selection to one layer and finds the first text whose XData slot 1 equals
    ''' XDataPatternName. From that text it sets sPatternNameOrig, and it sets lBodySide through
    ''' GetBodySideXData. When no such text exists, both ByRef values are left untouched. The
    ''' selection is cleared on exit.
    ''' </summary>
    Friend Sub GetPatternXData(gCAD As CADControl, lLayerNum As Long, ByRef sPatternNameOrig As String, ByRef lBodySide As Long)
        Dim bResults As Boolean = 0
        Dim lCurrentEHandle As Long = -1
        Dim sPieceText As String = ""
        Dim lEHandleValue As Long = -1
        Dim bResults1 As Boolean = 0
        Dim iLoopCount As Integer = 0
        Dim lXDataTextHandle As Long = -1

        bResults = gCAD.DeSelectAll
        bResults = gCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        Call gCAD.SetSelectionFilterActive(1)
        bResults = gCAD.SelectAll

        'get body side from wdf patterns on 100-200 layers
        bResults = gCAD.FirstSelected(lCurrentEHandle)
        Do While bResults
            lEHandleValue = gActiveCAD.GetKind(lCurrentEHandle)
            If lEHandleValue = EntPM_TEXT Then ' is text
                lXDataTextHandle = gActiveCAD.GetXData(lCurrentEHandle, 1L)
                If lXDataTextHandle = XDataPatternName Then 'FOUND IT
                    sPieceText = gActiveCAD.GetTextString(lCurrentEHandle)
                    GetPatternNameFromText(sPieceText, sPatternNameOrig)
                    GetBodySideXData(lCurrentEHandle, lBodySide)
                    Exit Do
                End If
            End If
            bResults = gCAD.NextSelected(lCurrentEHandle)
        Loop
        bResults = gCAD.DeSelectAll
    End Sub
    ''' <summary>
    ''' Walks every entity and returns True at the first symbol reference whose name matches
    ''' sPatternName ignoring case, so "skirt" matches "SKIRT"; an empty drawing or no match returns
    ''' False.
    ''' </summary>
    Friend Function CheckForSymbolName(gCAD As CADControl, sPatternName As String) As Boolean
        ' this procedure will search the cad drawing and
        'return the symbol names
        Dim bResults As Boolean = 0
        Dim lEHandle As Long = -1
        Dim lKind As Long = -1
        Dim sSymbolName As String = ""
        CheckForSymbolName = False
        Try
            'will check whole drawing for symbol name
            If Not gCAD.IsDrawingEmpty() Then
                bResults = gCAD.First(lEHandle)
                Do While bResults
                    lKind = gActiveCAD.GetKind(lEHandle)
                    If lKind = EntPM_SYMREF Then
                        sSymbolName = gActiveCAD.GetSymbolName(lEHandle)
                        If sSymbolName.ToUpper = sPatternName.ToUpper Then
                            CheckForSymbolName = True
                            GoTo AllDone
                        End If
                    End If
                    bResults = gCAD.Next(lEHandle)
                Loop
            End If

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
AllDone:
    End Function
    ''' <summary>
    ''' FirstSelected overwrites SymHandle, so the symbol edited is the first selected entity, not
    ''' the value passed in. SetDefSection switches First and Next to that symbol's definition,
    ''' where each entity gets layer iCHLayer and Obj.Color, set to Cyan; SetEntitySection then
    ''' switches back, and later walks of the drawing depend on that.
    ''' </summary>
    Private Sub ChangeSymbolProperties(SymHandle As Long, iCHLayer As Long)
        Dim lEHandle As Long = -1
        Dim bResults As Boolean = 0
        Dim sSymName As String = ""
        Dim bResults1 As Boolean = 0
        Dim bMatch As Boolean = 0
        Try
            bResults1 = gActiveCAD.FirstSelected(SymHandle)
            sSymName = gActiveCAD.GetSymbolName(SymHandle)
            bResults = gActiveCAD.SetDefSection(sSymName)
            Obj.Color = Color.Cyan
            'erase layer 202 info and assign layer number to layer passed as a parameter
            bMatch = gActiveCAD.First(lEHandle)
            Do While bMatch
                gActiveCAD.SetLayer(lEHandle, iCHLayer)
                Call gActiveCAD.SetColor(lEHandle, Obj.Color)
                bMatch = gActiveCAD.Next(lEHandle)
            Loop
            bResults = gActiveCAD.SetEntitySection()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Returns True when InstrCount finds "Pattern:" in sText; otherwise the function returns its
    ''' default False.
    ''' </summary>
    Friend Function CheckForPatternNameText(sText As String) As Boolean
        Dim sSearchString As String = "Pattern:"
        If InstrCount(sText, sSearchString) > 0 Then
            CheckForPatternNameText = True
        End If
    End Function
    ''' <summary>
    ''' Returns True for text containing "- R" or "- L" anywhere, such as "Pattern: Cuff - L"; only
    ''' that prefix is tested, so "- Right" also matches.
    ''' </summary>
    Friend Function CheckForRightLeftText(sText As String) As Boolean
        If InstrCount(sText, "- R") > 0 Then
            CheckForRightLeftText = True
        ElseIf InstrCount(sText, "- L") > 0 Then
            CheckForRightLeftText = True
        Else
            CheckForRightLeftText = False
        End If
    End Function
    ''' <summary>
    ''' Copies everything after the first colon and trims it. Example: "Pattern: Skirt Front" has
    ''' its colon at index 7 and a length of 20, so the array gets 20 - 9 + 1 = 12 slots, CopyTo
    ''' moves the 12 characters " Skirt Front" from index 8, and Trim yields "Skirt Front". An empty
    ''' string, a missing colon or a colon at index 0 leaves sPatternName unchanged.
    ''' </summary>
    Friend Sub GetPatternNameFromText(sTextString As String, ByRef sPatternName As String)
        Dim iPatternNameNew As Integer = 0
        Dim sPieceTextNew() As Char
        Dim strSearch As String = ":"
        If Not sTextString = "" Then
            iPatternNameNew = sTextString.IndexOf(strSearch)
            ReDim sPieceTextNew(sTextString.Length - (iPatternNameNew + 2))
            If iPatternNameNew > 0 Then
                sTextString.CopyTo(iPatternNameNew + 1, sPieceTextNew, 0, sTextString.Length - (iPatternNameNew + 1))
                sPatternName = New String(sPieceTextNew)
                sPatternName = sPatternName.Trim
            End If
        End If
    End Sub
#End Region
#Region "Create Blocks"
    ''' <summary>
    ''' For each occupied layer from 100 to 300, selects that layer and creates a symbol named after
    ''' the layer number, so layer 105 becomes symbol "105". When creation succeeds, the
    ''' definition's explode flag is set to 0 and the newest entity, taken as the new reference,
    ''' gets XDataWDF in XData slot 0.
    ''' </summary>
    Friend Sub CreateBlocks(gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim iLayer As Integer = 0
        Dim sSymName As String = ""
        Dim lEHandle As Long = -1
        Try
            iLayer = 100
            Do
                bResults = gCAD.DeSelectAll
                bResults = gCAD.GetLayerHasData(iLayer)
                If bResults Then
                    gCAD.SetLayer(-1, iLayer)
                    bResults = gCAD.SetSelectionFilter(-1, iLayer, -1, -1, -1)
                    Call gCAD.SetSelectionFilterActive(1)
                    bResults = gCAD.SelectAll
                    gActiveCAD.UnloadUnusedSymbolDefinitions()
                    sSymName = iLayer.ToString
                    bResults = gCAD.SymbolCreateAutoRefPoint(sSymName)
                    If bResults Then
                        gCAD.SetDoNotExplodeDef(sSymName, 0)
                        bResults = gActiveCAD.Last(lEHandle)
                        gActiveCAD.SetXData(lEHandle, 0, XDataWDF)
                    End If
                    Call gCAD.ClearSelectionFilter()
                    Call gCAD.SetSelectionFilterActive(0)
                    bResults = gCAD.DeSelectAll
                End If
                iLayer = iLayer + 1
            Loop While iLayer <= 300
            gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Single-layer form of the CreateBlocks body; unlike that loop, it checks the result of Last
    ''' before writing XData.
    ''' </summary>
    Friend Sub BlockLayer(lyLayer As Long, gCAD As CADControl)
        Dim bResults As Boolean = 0
        Dim sSymName As String = ""
        Dim lEHandle As Long = -1
        Try
            gCAD.DeSelectAll
            bResults = gCAD.GetLayerHasData(lyLayer)
            If bResults Then
                gCAD.SetLayer(-1, lyLayer)
                bResults = gCAD.SetSelectionFilter(-1, lyLayer, -1, -1, -1)
                Call gCAD.SetSelectionFilterActive(1)
                bResults = gCAD.SelectAll
                gActiveCAD.UnloadUnusedSymbolDefinitions()
                sSymName = lyLayer.ToString
                bResults = gCAD.SymbolCreateAutoRefPoint(sSymName)
                If bResults Then
                    gCAD.SetDoNotExplodeDef(sSymName, 0)
                    bResults = gActiveCAD.Last(lEHandle)
                    If bResults Then gActiveCAD.SetXData(lEHandle, 0, XDataWDF)
                End If
                Call gCAD.ClearSelectionFilter()
                Call gCAD.SetSelectionFilterActive(0)
                gCAD.DeSelectAll
            End If
            gCAD.ZoomAllTool()
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True at the first valid entity that is not a symbol reference; an empty drawing, or
    ''' one whose valid entities are all symbol references, returns the default False.
    ''' </summary>
    Friend Function CheckForAllBlocks(gCAD As CADControl) As Boolean
        Dim bResults As Boolean = 0
        Dim lEHandle As Long = -1
        Dim lKind As Long = -1
        Dim lKind1 As Long = -1
        bResults = gCAD.DeSelectAll()
        bResults = gCAD.First(lEHandle)
        Do While bResults
            lKind = gCAD.GetKind(lEHandle)
            If gCAD.IsValid(lEHandle) Then
                If Not lKind = EntPM_SYMREF Then
                    CheckForAllBlocks = True
                    Exit Do
                End If
            End If
            bResults = gCAD.Next(lEHandle)
        Loop
    End Function
#End Region
#Region "Delete Objects Less Than 0.15 Inches"
    ''' <summary>
    ''' Selects each line, polyline, arc, ellipse, NURBS, Bezier or symbol reference whose
    ''' EntityLength is under 0.15, then erases and purges them together after the walk. Example: a
    ''' 0.1 line is removed and a 0.15 line is kept, since the test is strict. Kinds outside the
    ''' Case list, such as text, are never measured.
    ''' </summary>
    Friend Sub DeleteInvalidObjects()
        'this is needed so patterns can be selected to be explosed and symbols
        'can be created
        Dim bResults As Boolean = 0
        Dim lEHandle As Long = -1
        Dim lKind As Long = -1
        Dim dLength As Double = 0.0
        Dim iCount As Integer = 0
        Dim lTopEntity As Long = 0
        Try
            '   do the loop to highlight all entities with short segments
            '   only these kinds of entity can have short segments

            bResults = gActiveCAD.DeSelectAll
            bResults = gActiveCAD.First(lEHandle)

            Do While bResults
                lKind = gActiveCAD.GetKind(lEHandle)


                Select Case lKind
                    Case EntPM_LINE, EntPM_POLY, EntPM_POLYL, EntPM_ARC,
                    EntPM_ELLIPSE, EntPM_NURBS, EntPM_BEZIER, EntPM_SYMREF
                        gActiveCAD.EntityLength(lEHandle, dLength)
                        '   if segment is shorter than tolerance
                        If dLength < 0.15 Then
                            '  highlight this entity
                            bResults = gActiveCAD.SetSelected(lEHandle, True)
                            iCount = iCount + 1
                        End If
                End Select
                bResults = gActiveCAD.Next(lEHandle)
            Loop
            If gActiveCAD.IsAnythingSelected Then
                bResults = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
                bResults = gActiveCAD.DeSelectAll()
            End If
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
#Region "Explode Symbols"
    ''' <summary>
    ''' Forces explode and selects the whole drawing only when nothing is selected, so an existing
    ''' selection is exploded as it stands; afterwards it unloads definitions no longer referenced
    ''' and redraws.
    ''' </summary>
    Friend Sub ExplodeSymbols()
        Dim bResults As Boolean = 0
        gActiveCAD.SetForceExplode(1)
        If Not gActiveCAD.IsAnythingSelected Then
            bResults = gActiveCAD.SelectAll
        End If
        ' check if selected
        If gActiveCAD.IsAnythingSelected Then
            gActiveCAD.ExplodeTool()
            'delete unused symbols
            gActiveCAD.UnloadUnusedSymbolDefinitions()
            gActiveCAD.RedrawTool()
        End If
    End Sub
#End Region
#Region "Delete Empty Symbol Definitions"
    ''' <summary>
    ''' Selects symbol references whose extents collapse to a single point and erases and purges
    ''' them together once the First/Next walk is finished.
    ''' </summary>
    Friend Sub DeleteEmptySymbolDefinitions()
        Dim bRes As Boolean
        Dim lEHandle As Long
        Dim lKind As Long
        Dim iCount As Integer = 0
        Dim ptP0 As Point2d
        Dim ptP1 As Point2d
        Dim bResults As Boolean = 0
        Dim lExpandBuff As Long = 1
        Dim bExpandBuff As Boolean = 0
        Try
            bRes = gActiveCAD.DeSelectAll
            bRes = gActiveCAD.First(lEHandle)

            Do While bRes

                lKind = gActiveCAD.GetKind(lEHandle)
                If lKind = EntPM_SYMREF Then ' case Symbol Reference:
                    ' A reference that is zero on only one axis, such as (4, 4) to (4, 9), fails
                    ' the test below and stays.
                    bResults = gActiveCAD.GetEntityExtents(lEHandle, ptP0.X, ptP0.Y, ptP1.X, ptP1.Y)
                    ' A reference counts as empty when its extents match on both axes, as with a
                    ' zero-size box such as (4, 4) to (4, 4).
                    If ptP0.X = ptP1.X And ptP0.Y = ptP1.Y Then
                        bRes = gActiveCAD.SetSelected(lEHandle, True)
                        iCount = iCount + 1
                    End If


                End If
                bRes = gActiveCAD.Next(lEHandle)
            Loop
            'erase selected entities
            If gActiveCAD.IsAnythingSelected Then
                bRes = gActiveCAD.EraseSelected()
                gActiveCAD.PurgeErased()
                bRes = gActiveCAD.DeSelectAll()
            End If
        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region
End Module
