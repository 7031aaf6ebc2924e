' Converts imported pattern drawings held in a CAD control into one block per piece layer. Sloper
' layers 195–199 are erased, a fixed set of colors is remapped, and pieces with a mirror-line
' marker are mirrored about that line. Extra copies go onto free layers 201–300, and every
' non-empty layer from 100 to 300 then becomes one named symbol. Markers are integer extended-data
' values: slot 5 holds the marker code and slot 4 holds a value such as a copy count or the 201
' converted-file marker. Most helpers set a layer or color selection filter, select all, walk the
' selection by handle, then clear the filter and deselect, so each step starts from and leaves an
' empty selection. CheckForMirrorLine hands the mirror points to MirrorPiece through the shared
' gdpP0 and gdpP1, and CopyAndFlip passes handles through gTempEHandles.
#Region " Imports "

Imports DevExpress.XtraEditors

Imports System.Math
Imports System.Windows.Forms
Imports System.Convert
Imports CADEngine.NET
Imports PatternEditor70.modPEFunctionCalls
Imports PatternEditor70.modPEStructures
Imports PatternEditor70.modPEGlobals
Imports PatternEditor70.modPEUtilities

#End Region

Module modAAConvert

#Region " XDATA Codes "

   ''' <summary>
   ''' Written into extended-data slot 4 to mark a converted file, and also used as a layer
   ''' boundary: source pieces are scanned on layers 100–200, and CopyAndFlip puts copies on the
   ''' first empty layer from 201 to 300.
   ''' </summary>
   Friend Const XDataMFD As Integer = 201
   ''' <summary>
   ''' Slot-5 code for the entity whose points 0 and 1 define the axis its piece is mirrored about;
   ''' MirrorLineXData also colors such entities colMirror.
   ''' </summary>
   Friend Const XDataMirrorLine As Integer = 202
   ''' <summary>
   ''' Slot-5 code read by CheckForGrainLine, which reports True only when the tagged entity's two
   ''' points share an X value.
   ''' </summary>
   Friend Const XDataGrainline As Integer = 203
   ''' <summary>
   ''' Slot-5 code that stops a piece without a mirror line from getting its default single flipped
   ''' copy.
   ''' </summary>
   Friend Const XDataDoNotCopy As Integer = 204
   ''' <summary>
   ''' Slot-5 code whose entity carries the wanted number of copies in slot 4; SetNumCopiesXData
   ''' writes both slots.
   ''' </summary>
   Friend Const XDataNumCopies As Integer = 205
   ''' <summary>
   ''' Slot-5 code written by SetPieceNameXData.
   ''' </summary>
   Friend Const XDataPieceText As Integer = 206

#End Region

#Region " Color Declarations "

   ' Global Colors

   Friend colBlack1 As Color = Color.FromArgb(3, 3, 3)
   ''' <summary>
   ''' The three near-black shades look black on screen but differ in exact RGB, so color-matching
   ''' selection filters can tell them apart; ChangeSewLineColors selects colBlack2 and colBlack3
   ''' entities by exact color and recolors them.
   ''' </summary>
   Friend colBlack2 As Color = Color.FromArgb(5, 5, 5)
   Friend colBlack3 As Color = Color.FromArgb(7, 7, 7)
   Friend colSeams As Color = Color.Black
   ''' <summary>
   ''' Text, marking and button-hole entities share colBlack1 (3, 3, 3), which no pass in
   ''' ChangeSewLineColors filters on, so entities in this shade keep it through conversion.
   ''' </summary>
   Friend colText As Color = colBlack1
   Friend colMarking As Color = colBlack1
   Friend colButtonHole As Color = colBlack1
   ''' <summary>
   ''' colHemline is colBlack3, so hemline entities are turned to colSewLines by the colBlack3 pass
   ''' in ChangeSewLineColors.
   ''' </summary>
   Friend colHemline As Color = colBlack3
   Friend colHemlineSeam As Color = colSeams
   ''' <summary>
   ''' Mirror and grainline entities share colBlack2, so any of them still in that color when
   ''' ChangeSewLineColors runs are recolored Purple.
   ''' </summary>
   Friend colMirror As Color = colBlack2
   Friend colGrainline As Color = colBlack2

   ''' <summary>
   ''' Target of most color passes; none of the passes filters on Green, so an entity recolored by
   ''' one pass is not matched again by a later pass.
   ''' </summary>
   Friend colSewLines As Color = Color.Green

   ' End Global Colors

   Friend colPleats As Color = Color.Crimson

#End Region

#Region " Convert Patterns "

   ' ____________________________________________________________________________________________________________
   '
   Friend Sub ConvertPatterns(ByVal gCAD As CADControl)
      '
      ' Performs all functions necessary to convert an imported Gerber AccuMark Pattern to DXF.

      gbMFDConvertFlag = True

      ' Step 1. Delete the sloper layers
      EraseSlopers(gCAD)

      ' Step 2. Change the Sew Line Colors to pre-determined standards
      ChangeSewLineColors(gCAD)

      ' Step 3. Create the necessary layer mirroring
      MirrorPatterns(gCAD)

      ' Step 4. Create the necessary layer copies
      CopyMultiplePatterns(gCAD)

      ' Step 5. Create the blocks
      CreateBlocks(gActiveCAD)

      ' Mirroring comes before copying so copies carry the mirrored geometry, and blocks are built
      ' only after both, since those steps select loose entities by layer; symbol spacing
      ' therefore runs on the finished blocks.
      gCAD.NonOverlapSymbols(2)

      gCAD.ZoomAllTool()

      ' Cleared at the end so the flag is True only while the conversion steps run.
      gbMFDConvertFlag = False

   End Sub

   ' ____________________________________________________________________________________________________________
   '
   Friend Sub ConvertPatterns2D(ByVal gCAD As CADControl)
      '
      ' Performs all functions necessary to convert an imported Gerber AccuMark Pattern to DXF.

      ' Step 1. Delete the sloper layers
      EraseSlopers(gCAD)

      ' Step 2. Change the Sew Line Colors to pre-determined standards
      ChangeSewLineColors(gCAD)

      ' Step 3. Create the blocks
      CreateBlocks(gCAD)

      ' No mirroring or copying is done here, so each non-empty piece layer yields exactly one
      ' block and no layers from 201 up are filled.
      gCAD.NonOverlapSymbols(2)

      gCAD.ZoomAllTool()

   End Sub

   ' ____________________________________________________________________________________________________________
   '
   Friend Sub ConvertPatterns3D(ByVal gCAD As CADControl)
      '
      ' Performs all functions necessary to convert an imported Gerber AccuMark Pattern to DXF.

      ' Step 1. Delete the sloper layers
      EraseSlopers(gCAD)

      ' Step 2. Change the Sew Line Colors to pre-determined standards
      ChangeSewLineColors(gCAD)

      ' MirrorPatterns must run before CopyPatterns, because the copies are taken from the already
      ' mirrored piece layers.
      MirrorPatterns(gCAD)

      ' CopyPatterns flips every copy it makes, whereas ConvertPatterns uses CopyMultiplePatterns,
      ' which takes the flip state per copy from its index.
      CopyPatterns(gCAD)

      ' Step 5. Create the blocks
      CreateBlocks(gCAD)

      gCAD.NonOverlapSymbols(2)

      gCAD.ZoomAllTool()

   End Sub

#End Region

#Region " Erase the Sloper Layers "

   ' ___________________________________________________________________________________________________
   '
   Private Sub EraseSlopers(ByVal gCAD As CADControl)
      ' Deletes the sloper layers.
      ' 195 - Sloper
      ' 196 - Pattern
      ' 197 - Sew Lines
      ' 198 - Marking

      Dim bRet As Boolean = False
      Dim iLayerNum As Integer = 0

      Try

         ' Each layer from 195 to 199 that has data is selected through a layer-only filter,
         ' erased and purged; empty layers are skipped.
         For iLayerNum = 195 To 199

            ' Deselecting first keeps entities left selected by earlier work from being erased
            ' along with this layer.
            bRet = gCAD.DeSelectAll

            bRet = gCAD.GetLayerHasData(iLayerNum)

            If bRet Then
               bRet = gCAD.SetSelectionFilter(-1, iLayerNum, -1, -1, -1)
               ' The filter must be active before SelectAll, or SelectAll would pick up entities
               ' on every layer and all of them would be erased.
               gCAD.SetSelectionFilterActive(True)
               bRet = gCAD.SelectAll()
               bRet = gCAD.EraseSelected()
               gCAD.PurgeErased()
               ' Clearing and deactivating the filter here means the next iteration, and later
               ' conversion steps, start without a layer restriction.
               gCAD.ClearSelectionFilter()
               gCAD.SetSelectionFilterActive(False)
            End If

         Next

      Catch ex As System.Exception

         ' An exception is reported with this method's name and ends the loop, so any remaining
         ' sloper layers are left in place.
         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

#End Region

#Region " Mirror the Pattern layers for each piece "

   ' ___________________________________________________________________________________________________
   '
   Friend Sub MirrorPatterns(ByVal gCAD As CADControl)
      ' Mirrors the the pieces marked with a mirror entity.

      Dim bRet As Boolean = False
      Dim iLayerNum As Integer = 0

      Try

         ' Scans every piece layer from 100 to 300, copy layers included; a layer is mirrored only
         ' when CheckForMirrorLine finds an entity coded XDataMirrorLine on it.
         For iLayerNum = 100 To 300

            bRet = gCAD.DeSelectAll()

            bRet = gCAD.GetLayerHasData(iLayerNum)

            If bRet Then

               ' When it returns True, CheckForMirrorLine also stores the mirror line's two points
               ' in gdpP0 and gdpP1, and MirrorPiece reads them straight away, so nothing may run
               ' between the two calls that changes those globals.
               Select Case CheckForMirrorLine(iLayerNum)

                  Case True

                     MirrorPiece(iLayerNum, gdpP0, gdpP1)

               End Select

            End If

         Next

         gCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Private Sub CopyPatterns(ByVal gCAD As CADControl)
      ' Copies and Mirror patterns.
      ' 
      Dim bLayerHasData As Boolean = False
      Dim bRet As Boolean = False

      Dim iLayerNum As Integer = 0
      Dim iCopyNum As Integer = 0
      ' Long because CheckForNumCopies returns the count ByRef as Long; CInt narrows it for the
      ' copy loop.
      Dim iNumCopies As Long = 0

      Try

         ' Only source layers 100–200 are scanned, so copies placed on 201 and above are never
         ' copied again in the same pass.
         For iLayerNum = 100 To XDataMFD - 1

            bRet = gCAD.DeSelectAll()

            bLayerHasData = gCAD.GetLayerHasData(iLayerNum)

            If bLayerHasData Then

               ' VB's And evaluates both sides, so CheckForNumCopies always runs and can refresh
               ' iNumCopies even for a piece with no mirror line. With both markers present the
               ' piece gets iNumCopies flipped copies, and a count of 0 gives none.
               Select Case CheckForMirrorLine(iLayerNum) And CheckForNumCopies(iLayerNum, iNumCopies)

                  Case True

                     ' Make the appropriate number of copies
                     For iCopyNum = 0 To CInt(iNumCopies) - 1
                        CopyAndFlip(iLayerNum, True)
                     Next

                  Case False

                     ' A piece with neither a mirror line nor a do-not-copy marker gets one
                     ' flipped copy, while a mirror-line piece with no copy count gets no copy at
                     ' all.
                     If Not CheckForMirrorLine(iLayerNum) And Not CheckForDoNotCopy(iLayerNum) Then
                        CopyAndFlip(iLayerNum, True)
                     End If

               End Select

            End If

         Next

         gCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Private Sub CopyMultiplePatterns(ByVal gCAD As CADControl)
      ' Copies and Mirror patterns.
      ' 
      Dim bRet As Boolean = False

      Dim lLayerNum As Long = 0
      Dim iCopyNum As Integer = 0
      ' Long to match the ByRef parameter of CheckForNumCopies; it keeps the value from the last
      ' layer that had a copy count until another count is found.
      Dim lNumCopies As Long = 0

      Try

         ' Copies go to layers 201 and above, which are outside this range, so a layer created
         ' earlier in this loop is not visited again in the same pass.
         For lLayerNum = 100 To XDataMFD - 1

            bRet = gCAD.DeSelectAll()

            bRet = gCAD.GetLayerHasData(lLayerNum)

            If bRet Then

               ' Both checks run because And does not short-circuit. A mirrored piece with a count
               ' of 2 gets two flipped copies, and since CopyAndFlip picks the first empty layer
               ' each time, they land on, say, 201 and then 202.
               Select Case CheckForMirrorLine(lLayerNum) And CheckForNumCopies(lLayerNum, lNumCopies)

                  Case True

                     ' Make the appropriate number of copies
                     For iCopyNum = 0 To CInt(lNumCopies) - 1
                        CopyAndFlip(lLayerNum, True)
                     Next

                  Case False

                     ' A piece with a mirror line but no copy count, or one marked do-not-copy,
                     ' falls through with no copy made.
                     If Not CheckForMirrorLine(lLayerNum) And Not CheckForDoNotCopy(lLayerNum) Then

                        ' Deal with Num Copies
                        ' If NumCopies Property then we will decide to flip or not 
                        ' depending on whether the number of copies is odd or even.
                        ' If even; we do not flip. If odd; we do

                        Select Case CheckForNumCopies(lLayerNum, lNumCopies)

                           Case True
                              For iCopyNum = 0 To CInt(lNumCopies) - 1
                                 ' The flip flag for each copy comes from IsEvenNum applied to its
                                 ' index 0, 1, 2 and so on, so it depends on the copy's position
                                 ' in the run rather than on the total count.
                                 CopyAndFlip(lLayerNum, IsEvenNum(iCopyNum))
                              Next

                           Case False

                              ' With no copy count the piece gets a single flipped copy, the same
                              ' result as in CopyPatterns.
                              CopyAndFlip(lLayerNum, True)

                        End Select

                     End If

               End Select

            End If

         Next

         gCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Private Function CheckForMirrorLine(ByVal lLayerNum As Long) As Boolean
      ' Returns True when some entity on the layer has slot-5 code XDataMirrorLine, and then
      ' copies that entity's points 0 and 1 into the shared gdpP0 and gdpP1. On False the globals
      ' keep whatever they held before.
      Dim bRet As Boolean = False
      Dim lEHandle As Long = -1
      Dim lXDataCodeType As Long = 0
      Dim lSelCount As Long = 0

      CheckForMirrorLine = False

      ' Preview mode is off while the selection is rebuilt and set back to True at the end
      ' whatever it was before; the selection is left empty and the filter cleared, so callers can
      ' run this inside their own layer loops.
      gActiveCAD.SetPreviewMode(False)

      ' Get all of the Entity Handles for the pieces
      bRet = gActiveCAD.DeSelectAll()

      ' Verify the the layer has data
      gActiveCAD.SetLayer(-1, lLayerNum)

      bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)

      gActiveCAD.SetSelectionFilterActive(True)

      bRet = gActiveCAD.SelectAll()

      lSelCount = gActiveCAD.GetSelectionCount()

      ' If "Place on Fold" is present then get the point and flip
      bRet = gActiveCAD.FirstSelected(lEHandle)

      ' Run through the symbols found in the selection set
      While bRet

         ' Slot 5 is where MirrorLineXData and the other tagging routines store their marker code.
         lXDataCodeType = gActiveCAD.GetXData(lEHandle, 5)

         If lXDataCodeType = XDataMirrorLine Then

            ' Pass back variable true for successful
            ' retrieval of Point Objects
            CheckForMirrorLine = True

            ' Pass the Point Objects collected
            Call GetPointBP(lEHandle, 0, gdpP0)
            Call GetPointBP(lEHandle, 1, gdpP1)

            ' Stops at the first match, so only the first mirror line found on a layer is used.
            Exit While

         End If

         ' Get the next selected item
         bRet = gActiveCAD.NextSelected(lEHandle)

      End While

      gActiveCAD.ClearSelectionFilter()

      gActiveCAD.SetSelectionFilterActive(False)

      bRet = gActiveCAD.DeSelectAll()

      gActiveCAD.RedrawTool()

      gActiveCAD.SetPreviewMode(True)

   End Function

   ' ___________________________________________________________________________________________________
   '
   Private Function CheckForDoNotCopy(ByVal lLayerNum As Long) As Boolean

      ' Uses the same select-and-scan pattern as CheckForMirrorLine, but looks for XDataDoNotCopy
      ' and reads no points; True means at least one entity on the layer carries the marker.
      Dim bRet As Boolean = False
      Dim lEHandle As Long = -1
      Dim lXDataCodeType As Long = 0
      Dim lSelCount As Long = 0

      CheckForDoNotCopy = False

      gActiveCAD.SetPreviewMode(False)

      ' Get all of the Entity Handles for the pieces
      bRet = gActiveCAD.DeSelectAll()

      ' Verify the the layer has data
      gActiveCAD.SetLayer(-1, lLayerNum)

      bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)

      gActiveCAD.SetSelectionFilterActive(True)

      bRet = gActiveCAD.SelectAll()

      lSelCount = gActiveCAD.GetSelectionCount()

      ' If "Place on Fold" is present then get the point and flip
      bRet = gActiveCAD.FirstSelected(lEHandle)

      ' Run through the symbols found in the selection set
      While bRet

         lXDataCodeType = gActiveCAD.GetXData(lEHandle, 5)

         If lXDataCodeType = XDataDoNotCopy Then

            ' Pass back variable true for successful
            ' retrieval of Point Objects
            CheckForDoNotCopy = True

            Exit While

         End If

         ' Get the next selected item
         bRet = gActiveCAD.NextSelected(lEHandle)

      End While

      gActiveCAD.ClearSelectionFilter()

      gActiveCAD.SetSelectionFilterActive(False)

      bRet = gActiveCAD.DeSelectAll()

      gActiveCAD.RedrawTool()

      gActiveCAD.SetPreviewMode(True)

   End Function

   ' ___________________________________________________________________________________________________
   '
   Private Function CheckForNumCopies(ByVal lLayerNum As Long, ByRef iNumCopies As Long) As Boolean

      ' Uses the same scan pattern. When it finds an entity coded XDataNumCopies it returns True
      ' and writes that entity's slot-4 value into iNumCopies; when nothing is found, iNumCopies
      ' is left as the caller passed it.
      Dim bRet As Boolean = False
      Dim lEHandle As Long = -1
      Dim lXDataCodeType As Long = 0
      Dim lSelCount As Long = 0

      CheckForNumCopies = False

      gActiveCAD.SetPreviewMode(False)

      ' Get all of the Entity Handles for the pieces
      bRet = gActiveCAD.DeSelectAll()

      ' Verify the the layer has data
      gActiveCAD.SetLayer(-1, lLayerNum)

      bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)

      gActiveCAD.SetSelectionFilterActive(True)

      bRet = gActiveCAD.SelectAll()

      lSelCount = gActiveCAD.GetSelectionCount()

      ' If "Place on Fold" is present then get the point and flip
      bRet = gActiveCAD.FirstSelected(lEHandle)

      ' Run through the symbols found in the selection set
      While bRet

         lXDataCodeType = gActiveCAD.GetXData(lEHandle, 5)

         If lXDataCodeType = XDataNumCopies Then

            ' Pass back variable true for successful
            ' retrieval of Point Objects
            CheckForNumCopies = True

            ' Slot 4 holds the count written by SetNumCopiesXData; only the first tagged entity on
            ' the layer is read.
            iNumCopies = gActiveCAD.GetXData(lEHandle, 4)

            Exit While

         End If

         ' Get the next selected item
         bRet = gActiveCAD.NextSelected(lEHandle)

      End While

      gActiveCAD.ClearSelectionFilter()

      gActiveCAD.SetSelectionFilterActive(False)

      bRet = gActiveCAD.DeSelectAll()

      gActiveCAD.RedrawTool()

      gActiveCAD.SetPreviewMode(True)

   End Function

   ' ___________________________________________________________________________________________________
   '
   Private Function CheckForGrainLine(ByVal SymHandle As Integer) As Boolean
      ' Walks the entities inside a symbol definition rather than the drawing selection.
      ' SetDefSection switches iteration to the named definition, First and Next step through it,
      ' and SetEntitySection restores normal iteration afterwards.
      Dim bRet As Boolean = False
      Dim lEHandle As Long = -1
      Dim lXDataCodeType As Long = 0
      Dim lLayerNum As Long = -1
      Dim lXDataValue As Long = 0

      Dim dpP0 As Point2d
      Dim dpP1 As Point2d

      Dim bIsGrainLine As Boolean = False

      Dim sSymName As String = ""

      sSymName = gActiveCAD.GetSymbolName(SymHandle)

      ' Get all of the entities by setting the Default Values.
      bRet = gActiveCAD.SetDefSection(sSymName)

      ' Get the first entity in the Symbol
      bRet = gActiveCAD.First(lEHandle)

      ' Run through the symbols found in the selection set
      While bRet

         ' Get the Symbol Layer Property.
         lLayerNum = gActiveCAD.GetLayer(lEHandle)

         lXDataCodeType = gActiveCAD.GetXData(lEHandle, 5)

         lXDataValue = gActiveCAD.GetXData(lEHandle, 0)

         ' Only the first grainline-coded entity in the definition decides the result.
         If lXDataCodeType = XDataGrainline Then

            GetPointBP(lEHandle, 0, dpP0)

            GetPointBP(lEHandle, 1, dpP1)

            ' True only for a vertical grainline: points (5, 0) and (5, 12) share X and give True,
            ' while (5, 0) and (6, 12) give False. The comparison is exact, so any difference in X
            ' counts as not vertical.
            If dpP0.X = dpP1.X Then
               bIsGrainLine = True
            End If

            Exit While

         End If

         ' Get the next Symbol.
         bRet = gActiveCAD.Next(lEHandle)

      End While

      ' Set the Default Section back to Entity Section
      bRet = gActiveCAD.SetEntitySection

      ' A symbol with no grainline-coded entity returns False.
      CheckForGrainLine = bIsGrainLine

   End Function

   ' ___________________________________________________________________________________________________
   '
   Private Sub CopyAndFlip(ByVal lLayerNum As Long, ByVal bFlip As Boolean)
      ' Copies and Mirror patterns.
      ' Selects and copies all pattern pieces to new layer between 201-300

      Dim bRet As Boolean = False
      ' Copies every entity on lLayerNum, one at a time, onto a single new layer, then optionally
      ' mirrors that whole layer about a vertical axis through the center of its extent.
      Dim lCHLayer As Long = XDataMFD
      Dim iSymHandle As Long = -1
      Dim lNewLayerNum As Long = -1
      Dim dpPoint0 As Point2d
      Dim dpPoint1 As Point2d
      Dim sSymName As String = ""
      Dim lEHandle As Long = -1
      Dim lSymHandle As Long = -1
      Dim bGrainLine As Boolean = False
      Dim lSelCount As Long = -1
      Dim lCopiedEhandle As Long = -1
      Dim i As Integer = 0

      Try

         gActiveCAD.SetPreviewMode(False)

         ' Get Empty Layer Number
         For lCHLayer = XDataMFD To 300
            ' The first layer from 201 to 300 with no data receives the copies; if every one is
            ' occupied, lNewLayerNum stays -1.
            If gActiveCAD.GetLayerHasData(lCHLayer) = False Then
               lNewLayerNum = lCHLayer
               Exit For
            End If
         Next

         bRet = gActiveCAD.DeSelectAll()

         ' Select all of the layers for the piece by the layer number
         bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)

         gActiveCAD.SetSelectionFilterActive(True)

         bRet = gActiveCAD.SelectAll()

         lSelCount = gActiveCAD.GetSelectionCount()

         ' Handles are captured while the filtered selection is intact, because the loop below
         ' repeatedly deselects, reselects and copies, so the original selection does not survive
         ' it.
         Call GetEHandles(lSelCount)

         gActiveCAD.ClearSelectionFilter()

         gActiveCAD.SetSelectionFilterActive(False)

         bRet = gActiveCAD.DeSelectAll()

         ' Each original entity is copied on its own, so the newest entity after each copy is
         ' exactly that copy and can be moved to the new layer.
         For i = 0 To CInt(lSelCount) - 1

            Call GetPointBP(gTempEHandles(i), 0, dpPoint0)

            ' The second point is the first shifted 3 units in X, so (10, 4) pairs with (13, 4);
            ' CopySelectedBP receives this pair to place the copy.
            dpPoint1.X = dpPoint0.X + 3
            dpPoint1.Y = dpPoint0.Y

            ' Only this one entity is selected, so both the copy and the handle Last returns
            ' afterwards belong to it alone.
            bRet = gActiveCAD.SetSelected(gTempEHandles(i), True)

            If gActiveCAD.IsAnythingSelected Then
               CopySelectedBP(dpPoint0, dpPoint1, 1)
            End If

            ' 12-12-06 New code
            bRet = gActiveCAD.Last(lCopiedEhandle)

            ' Change to the new layer
            gActiveCAD.SetLayer(lCopiedEhandle, lNewLayerNum)

            bRet = gActiveCAD.DeSelectAll()

         Next

         If bFlip Then

            bRet = gActiveCAD.DeSelectAll()

            ' Selecting by the new layer picks up exactly the copies made above, because that
            ' layer was empty before this call.
            bRet = gActiveCAD.SetSelectionFilter(-1, lNewLayerNum, -1, -1, -1)

            gActiveCAD.SetSelectionFilterActive(True)

            bRet = gActiveCAD.SelectAll()

            If gActiveCAD.IsAnythingSelected Then
               ' FlipVertical measures the current selection, so it runs only while the copies are
               ' selected.
               Call FlipVertical()
            End If

         End If

         bRet = gActiveCAD.DeSelectAll()

         Call gActiveCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Private Sub GetEHandles(ByVal iCount As Integer)
      ' Fills gTempEHandles with the first iCount handles of the current selection, in selection
      ' order. ReDim (iCount) gives iCount + 1 slots, so a count of 3 creates indices 0–3 and
      ' fills 0–2; if nothing is selected, the array keeps its default values.
      Dim lEHandle As Long = -1
      Dim bRet As Boolean = False
      Dim i As Long = -1

      Try

         ReDim gTempEHandles(iCount)

         If gActiveCAD.FirstSelected(lEHandle) Then

            For i = 0 To (iCount - 1)

               gTempEHandles(i) = lEHandle
               ' Get the next element in the selection set
               bRet = gActiveCAD.NextSelected(lEHandle)

            Next

         End If

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         ' Reports the error without a dialog, unlike the other handlers in this module.
         Call GeneralErrorNoDialog(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Private Sub ChangeSymbolProperties(ByVal SymHandle As Long, ByVal iCHLayer As Long)
      ' Moves every entity in a symbol's definition to layer iCHLayer and colors it Cyan, using
      ' the same SetDefSection, First and Next walk as CheckForGrainLine and restoring the entity
      ' section at the end. FirstSelected writes into SymHandle, so while a selection exists the
      ' symbol used is the first selected one.
      Dim lEHandle As Long = -1
      Dim bRet As Boolean = False

      Dim sSymName As String = ""
      Dim bRetval As Boolean = False
      Dim bSymbolSuccess As Boolean = False

      Try

         ' Add the Polyline to the Selection Set.
         bRetval = gActiveCAD.FirstSelected(SymHandle)

         ' Get the name of the Symbol.
         sSymName = gActiveCAD.GetSymbolName(SymHandle)

         ' Get all of the entities by setting the Default Values.
         bRet = gActiveCAD.SetDefSection(sSymName)

         ' Obj.Color is set once and then applied to each entity in the loop.
         Obj.Color = Color.Cyan

         ' Get all of the Lines and Polylines in the Picked Symbol.
         bSymbolSuccess = gActiveCAD.First(lEHandle)

         ' Run through the symbols found in the selection set
         While bSymbolSuccess

            ' Set the symbol pieces to the new layer.
            gActiveCAD.SetLayer(lEHandle, iCHLayer)

            gActiveCAD.SetColor(lEHandle, Obj.Color)

            ' Get the next Symbol.
            bSymbolSuccess = gActiveCAD.Next(lEHandle)

         End While

         ' Set the Default Section back to Entity Section
         bRetval = gActiveCAD.SetEntitySection

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Private Sub FlipVertical()
      ' Mirrors the current selection about the vertical line through the center of its extent.
      ' ZoomSelectedTool fits the view to the selection and GetCurrentZoomBP reads back the view
      ' corners, so a selection must exist before this is called.
      Dim dpCtr As Point2d
      Dim dpP0 As Point2d
      Dim dpP1 As Point2d
      Dim dpMirror As Point2d
      Dim bRet As Boolean

      Try

         ' Zoom to the selected items in the selection set.
         ' This is for easy viewing.

         gActiveCAD.ZoomSelectedTool()

         Call GetCurrentZoomBP(dpP0, dpP1)

         ' Center of the view: corners (0, 0) and (20, 10) give (10, 5).
         dpCtr.X = dpP0.X + ((dpP1.X - dpP0.X) / 2)
         dpCtr.Y = dpP0.Y + ((dpP1.Y - dpP0.Y) / 2)

         dpMirror.X = dpCtr.X
         ' A second point 1 unit above the center fixes a vertical axis, x = 10 in that example,
         ' so the selection is mirrored left to right about it.
         dpMirror.Y = dpCtr.Y + 1.0#

         ' Mirror the selection set horizontally.
         bRet = gActiveCAD.MirrorSelected(dpCtr.X, dpCtr.Y, dpMirror.X, dpMirror.Y, False)

         ' The zoom is reset because the view was changed only to measure the center.
         gActiveCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Friend Sub MirrorPiece(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
      ' Mirrors the piece on the layer about the mirror line.
      Dim bRet As Boolean = False

      ' Mirrors everything on lLayerNum about the line through dpP0 and dpP1, except text:
      ' DeselectMirrorText erases fold labels and removes other text from the selection before the
      ' mirror.
      Try

         gActiveCAD.SetPreviewMode(False)

         bRet = gActiveCAD.DeSelectAll()

         ' Select Only the Concatenation Piece Layer.
         gActiveCAD.SetLayer(-1, lLayerNum)

         bRet = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)

         gActiveCAD.SetSelectionFilterActive(True)

         bRet = gActiveCAD.SelectAll()

         ' Runs after SelectAll and before the mirror, so labels are never reversed.
         DeselectMirrorText()

         ' The test uses the SelectAll result, not the selection state left by DeselectMirrorText.
         If bRet Then MirrorSelectedBP(dpP0, dpP1, True)

         gActiveCAD.ClearSelectionFilter()

         gActiveCAD.SetSelectionFilterActive(False)

         bRet = gActiveCAD.DeSelectAll()

         gActiveCAD.ZoomAllTool()

         gActiveCAD.SetPreviewMode(True)

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Friend Sub DeselectMirrorText()
      ' Walks the current selection and treats kind 7 as text. Text that exactly equals one of the
      ' four fold labels is marked erased, other text is deselected, and non-text entities stay
      ' selected.
      Dim lEHandle As Long = -1
      Dim lType As Long = -1
      Dim bRet As Boolean = False
      Dim bErased As Boolean = False
      Dim sText As String = ""

      bRet = gActiveCAD.FirstSelected(lEHandle)

      ' Run through the symbols found in the selection set
      While bRet

         lType = gActiveCAD.GetKind(lEHandle)

         ' Text entity
         If lType = 7 Then

            sText = gActiveCAD.GetTextString(lEHandle)

            ' Matching compares whole strings, so a label with other wording or spacing is not
            ' erased and is only deselected like any other text.
            If sText = "Foldline" Or sText = "Place On Fold" Or sText = "Place on Fold" Or sText = "Fold Line" Then

               ' Erase it, otherwise it will be copied when the  
               ' Concatenation Piece Layer is copied.
               bErased = gActiveCAD.SetErased(lEHandle, True)

            Else

               ' Deselect any other text objects i.e. Style Name etc
               bErased = gActiveCAD.SetSelected(lEHandle, False)

            End If

         End If

         ' Get the next element in the selection set
         bRet = gActiveCAD.NextSelected(lEHandle)

      End While

   End Sub

#End Region

#Region " Add XData "

#Region " Add XData to the MirrorLine, GrainLine and DoNotCopy "

   ' ___________________________________________________________________________________________________
   '
   Friend Sub MirrorLineXData(ByVal EHandle As Long)
      ' Tags the entity as a mirror line in slot 5 and recolors it colMirror, the colBlack2 shade
      ' that ChangeSewLineColors turns Purple if it runs afterwards.
      Dim bSet As Boolean = False

      bSet = gActiveCAD.SetXData(EHandle, 5, XDataMirrorLine)

      gActiveCAD.SetColor(EHandle, colMirror)

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Friend Sub DoNotCopyXData(ByVal EHandle As Long)
      Dim bSet As Boolean = False

      ' Only the slot-5 code is needed; CheckForDoNotCopy reads nothing else.
      bSet = gActiveCAD.SetXData(EHandle, 5, XDataDoNotCopy)

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Friend Sub SetNumCopiesXData(ByVal EHandle As Long, ByVal iNumCopies As Integer)
      Dim bSet As Boolean = False

      ' The code goes in slot 5 and the count in slot 4, and CheckForNumCopies reads them as a
      ' pair; a count of 3 makes CopyMultiplePatterns call CopyAndFlip three times for that piece.
      bSet = gActiveCAD.SetXData(EHandle, 5, XDataNumCopies)

      bSet = gActiveCAD.SetXData(EHandle, 4, iNumCopies)

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Friend Sub SetMFDXData(ByVal EHandle As Long)
      Dim bSet As Boolean = False

      ' Writes 201 into slot 4, the slot IsFileMFDFile checks on every entity.
      bSet = gActiveCAD.SetXData(EHandle, 4, XDataMFD)

   End Sub

   ' ___________________________________________________________________________________________________
   '
   Friend Sub SetPieceNameXData(ByVal EHandle As Long)
      Dim bSet As Boolean = False

      bSet = gActiveCAD.SetXData(EHandle, 5, XDataPieceText)

   End Sub

#End Region


#End Region

#Region " Piece Properties "

   ' ___________________________________________________________________________________________________
   '
   Private Function IsFileMFDFile(ByVal gCAD As CADControl) As Boolean
      ' This code runs through all of the entities, and checks for the MFD XData.
      ' If it finds the XData then the file is a converted file.

      Dim bRet As Boolean = False
      ' Scans every entity in the drawing with no filter and stops at the first whose slot 4 holds
      ' XDataMFD; the selection is cleared again before returning.
      Dim lEHandle As Long = -1
      Dim lXDataCodeType As Long = 0
      Dim lSelCount As Long = 0

      IsFileMFDFile = False

      gCAD.SetPreviewMode(False)

      ' Get all of the Entity Handles for the pieces
      bRet = gCAD.DeSelectAll()

      bRet = gCAD.SelectAll

      bRet = gCAD.FirstSelected(lEHandle)

      ' Run through the symbols found in the selection set
      While bRet

         ' Slot 4 is the value slot, where SetMFDXData stores 201.
         lXDataCodeType = gCAD.GetXData(lEHandle, 4)

         If lXDataCodeType = XDataMFD Then

            ' Indicates that the file is an MFD File
            IsFileMFDFile = True

            Exit While

         End If

         ' Get the next selected item
         bRet = gCAD.NextSelected(lEHandle)

      End While

      bRet = gCAD.DeSelectAll()

      gCAD.RedrawTool()


      ' Preview mode is set back to True at the end whatever it was before.
      gCAD.SetPreviewMode(True)

   End Function

   ' ___________________________________________________________________________________________________
   '
   Private Sub ChangeSewLineColors(ByVal gCAD As CADControl)
      ' Changes color of all Entities based on existing layer color.
      ' Changes to the AccuMark layer colors.

      Dim bSelectSucess As Boolean = False
      ' Runs the same pass once per source color: filter by that exact color, select all, recolor
      ' each selected entity, then clear the filter and deselect. Most colors become colSewLines;
      ' colBlack2 becomes Purple and Crimson becomes colMarking.
      Dim lEHandle As Long = -1
      Dim bFirstSelection As Boolean = False

      Try

         bSelectSucess = gCAD.DeSelectAll()

         ' Color 11 - DarkBlue
         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkBlue, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         ' Entities are walked only when SelectAll reports success, which leaves nothing to
         ' recolor when no entity matches.
         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 12 - DarkGreen
         bSelectSucess = gCAD.DeSelectAll()

         ' DarkGreen is a different color from colSewLines (Green), so entities already recolored
         ' by the first pass are not matched here.
         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkGreen, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 13 - colBlack2 to Purple
         bSelectSucess = gCAD.DeSelectAll()

         ' This pass catches colMirror and colGrainline entities, since both are colBlack2, and
         ' turns them Purple rather than the sew-line color.
         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, colBlack2, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, Color.Purple)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 14 - colBlack3
         bSelectSucess = gCAD.DeSelectAll()

         ' colBlack3 is also colHemline, so hemline entities end up in the sew-line color.
         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, colBlack3, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 15 - DarkRed
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkRed, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 16 - DarkOrchid
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkOrchid, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 17 - DarkGoldenrod
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkGoldenrod, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 18 - CornflowerBlue
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.CornflowerBlue, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 19 - DarkSalmon
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkSalmon, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 20 - DarkOrange
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkOrange, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 21 - DarkKhaki
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkKhaki, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 22 - LightBlue
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.LightBlue, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 23 - Darkslategray
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkSlateGray, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 24 - DarkSlateBlue
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkSlateBlue, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 25 - DarkSeaGreen
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkSeaGreen, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 26 - DarkViolet
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkViolet, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 27 - DarkCyan
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.DarkCyan, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 28 - Gray
         bSelectSucess = gCAD.DeSelectAll()

         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.Gray, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colSewLines)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         ' ________________________________________________________________________________________________________

         ' Color 29 - Crimson to the marking color
         bSelectSucess = gCAD.DeSelectAll()

         ' The Crimson pass comes last, and colPleats is Crimson, so pleat entities end up in
         ' colMarking; that target is colBlack1, which no pass filters on.
         bSelectSucess = gCAD.SetSelectionFilter(-1, -1, Color.Crimson, -1, -1)

         gCAD.SetSelectionFilterActive(True)

         bSelectSucess = gCAD.SelectAll()

         If bSelectSucess Then

            bFirstSelection = gCAD.FirstSelected(lEHandle)

            While bFirstSelection

               gCAD.SetColor(lEHandle, colMarking)

               bFirstSelection = gCAD.NextSelected(lEHandle)

            End While

         End If

         gCAD.ClearSelectionFilter()

         gCAD.SetSelectionFilterActive(False)

         bSelectSucess = gCAD.DeSelectAll()

         gCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

#End Region

#Region " Create the Blocks from the Patterns "

   ' ___________________________________________________________________________________________________
   '
   Friend Sub CreateBlocks(ByVal gCAD As CADControl)
      ' Creates symbols for each piece layer.

      Dim bRet As Boolean = False
      ' Turns each non-empty layer from 100 to 300 into one symbol containing all its entities,
      ' named with a running number.
      Dim iLayerNum As Integer = 0
      Dim sBlockName As String = ""
      ' Static, so numbering carries across calls: a first run over two piece layers names them
      ' "1" and "2", and the next run starts at "3", keeping names distinct within one session.
      Static iPieceNum As Integer = 0

      Try

         ' Only the first call sees 0; later calls keep counting from the last value.
         If iPieceNum = 0 Then iPieceNum = 1

         For iLayerNum = 100 To 300

            bRet = gCAD.DeSelectAll()

            bRet = gCAD.GetLayerHasData(iLayerNum)

            If bRet Then

               gCAD.SetLayer(-1, iLayerNum)

               bRet = gCAD.SetSelectionFilter(-1, iLayerNum, -1, -1, -1)

               gCAD.SetSelectionFilterActive(True)

               bRet = gCAD.SelectAll()

               sBlockName = CStr(iPieceNum)
               ' Incremented before creation, so a failed SymbolCreateAutoRefPoint still uses up
               ' its number.
               iPieceNum += 1

               bRet = gCAD.SymbolCreateAutoRefPoint(sBlockName)

               Select Case iLayerNum
                  ' Symbols built from layers 195–199 are marked not to be exploded; symbols from
                  ' all other piece layers are marked explodable.
                  Case 195 To 199
                     gCAD.SetDoNotExplodeDef(sBlockName, True)
                  Case Else
                     gCAD.SetDoNotExplodeDef(sBlockName, False)
               End Select

               gCAD.ClearSelectionFilter()

               gCAD.SetSelectionFilterActive(False)

               bRet = gCAD.DeSelectAll()

            End If

         Next

         gCAD.ZoomAllTool()

      Catch ex As System.Exception

         Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
         Call GeneralError(st, ex)

      Finally
      End Try

   End Sub

#End Region


End Module
