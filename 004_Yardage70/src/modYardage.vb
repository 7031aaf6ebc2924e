''' <summary>
''' Works the fabric layout in the active CAD drawing, where pattern pieces are entities of kind 14
''' and the fabric is drawn as a rectangle on the layout layer from the udtLayout width and length.
''' CurrentLength is the main path. It finds the rightmost extent of the pieces, which becomes the
''' rounded fabric length. It then erases the old layout lines and stripes, redraws the rectangle,
''' selvage lines and fold text, and shows the length on the main form in both unit forms.
''' DrawRectangle locks the layout layer and EraseWalls unlocks it, so erasing comes before drawing.
''' Several routines change the selection, current layer, color or filter state of gActiveCAD as
''' side effects.
''' </summary>
Module modYardage
    ''' <summary>
    ''' This insertion point is reused by AddText for both of its text lines.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d
    Private dpP1 As Point2d = New Point2d

    ''' <summary>
    ''' These scratch values are shared by the steps of AddText and are overwritten on each call,
    ''' carrying no meaning between calls.
    ''' </summary>
    Private TempLength As Double = 0
    Private TextString As String = ""
    Private sMsg As String = ""

    Friend iResetFlag As Integer = 0

    ''' <summary>
    ''' Returns True as soon as one valid entity that is not a symbol (kind 14) lies on a layer other
    ''' than the layout's own (15 text, 41 stripes, 48 fabric). The selection is cleared first as a side effect.
    ''' </summary>
    Friend Function CheckForAllBlocks() As Boolean

        'CHECK:  PIECES, TEXT, LABEL, FOLDLINE, NAME AND NOTCHES.

        Dim Ok As Boolean = False
        Dim lObj As Long = -1
        Dim lKind As Long = -1
        Dim lLayer As Long = 0
        CheckForAllBlocks = False

        ' The selection is cleared even though the scan walks every entity with First/Next, not
        ' only the selected ones.
        Ok = gActiveCAD.DeSelectAll

        Ok = gActiveCAD.First(lObj)
        ' The function returns False when the drawing is empty or holds only symbols and entities
        ' on the three layout layers; invalid entities are skipped.
        Do While Ok

            lKind = gActiveCAD.GetKind(lObj)
            If gActiveCAD.IsValid(lObj) = True Then
                Select Case lKind
                    Case Is <> 14 'NOT AN OBJECT.SYMBOL
                        lLayer = gActiveCAD.GetLayer(lObj)
                        Select Case lLayer
                            Case 15, 41, 48 'LAYOUT:  TEXT, REGISTRATION, FABRIC
                                ' Exit Select leaves only the inner Select, so scanning continues
                                ' with the next entity.
                                Exit Select
                            Case Else
                                CheckForAllBlocks = True
                                Exit Function
                        End Select
                End Select
            End If

            'NEXT SYMBOL
            Ok = gActiveCAD.Next(lObj)
        Loop

    End Function

    ''' <summary>
    ''' Returns True only when at least one valid entity is selected and every valid selected entity
    ''' is of kind 14. The first selected entity of another kind returns False at once, and an empty
    ''' selection also returns False.
    ''' </summary>
    Friend Function CheckForGrouping() As Boolean

        Dim Ok As Boolean = False
        Dim lObj As Long = -1
        Dim lKind As Long = -1

        CheckForGrouping = False

        Ok = gActiveCAD.First(lObj)
        ' FirstSelected replaces the result of First, so only the selected entities are walked.
        Ok = gActiveCAD.FirstSelected(lObj)
        Do While Ok
            lKind = gActiveCAD.GetKind(lObj)
            If gActiveCAD.IsValid(lObj) = True Then
                Select Case lKind
                    Case 14
                        CheckForGrouping = True
                    Case Else
                        CheckForGrouping = False
                        Exit Function
                End Select
            End If
            Ok = gActiveCAD.NextSelected(lObj)
        Loop
    End Function


    ''' <summary>
    ''' An adjustment happens only when the view after ZoomAllTool reports a negative X or Y in
    ''' SVOffset. In that case everything is selected and MoveSelectedBP gets the points (0, -20)
    ''' and (0, 20). The second ZoomAllTool refits the view, and the selection is left on all
    ''' entities.
    ''' </summary>
    Friend Sub ArrangePatterns()

        Dim SBOffset As Point2d = New Point2d
        Dim SVOffset As Point2d = New Point2d
        Dim MoveDown As Point2d = New Point2d
        Dim MoveUp As Point2d = New Point2d
        Dim Ok As Boolean = False

        Try
            gActiveCAD.ZoomAllTool()
            GetCurrentZoomBP(SVOffset, SBOffset)
            If SVOffset.X < 0 Or SVOffset.Y < 0 Then
                MoveDown.X = 0
                MoveDown.Y = -20
                MoveUp.X = 0
                MoveUp.Y = 20

                Ok = gActiveCAD.SelectAll
                If gActiveCAD.IsAnythingSelected = True Then
                    MoveSelectedBP(MoveDown, MoveUp)
                End If
            End If
            gActiveCAD.ZoomAllTool()

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the largest right-hand X among kind-14 entities whose SVOffset.Y from
    ''' GetEntityExtentsBP is below zero, and also stores it in udtLayout.MaxX. Because dTemp starts
    ''' at 0, the result is never negative and is 0 when no piece qualifies; pieces reaching X 40
    ''' and 55.3 give 55.3. An exception returns 0 without updating MaxX.
    ''' </summary>
    Friend Function CheckPieces() As Double
        'SELECT ALL SYMBOLS AND THE MOST EXTREME INDIVIDUAL

        Dim Ok As Boolean = False
        Dim lKind As Long = -1
        Dim lObj As Long = -1
        Dim SBOffset As Point2d = New Point2d
        Dim SVOffset As Point2d = New Point2d
        Dim dTemp As Double = 0

        CheckPieces = 0

        Try
            ' The selection is cleared as a side effect, so callers such as CurrentLength find
            ' nothing selected afterwards.
            Ok = gActiveCAD.DeSelectAll

            'GET THE FIRST OBJECT
            Ok = gActiveCAD.First(lObj)
            Do While Ok
                lKind = gActiveCAD.GetKind(lObj)

                'SELECT ONLY PERTINENT OBJECTS
                If gActiveCAD.IsValid(lObj) = True Then
                    Select Case lKind
                        Case 14
                            GetEntityExtentsBP(lObj, SVOffset, SBOffset)
                            If SVOffset.Y < 0 Then
                                If SBOffset.X > dTemp Then
                                    dTemp = SBOffset.X
                                End If
                            End If

                    End Select
                End If
                'NEXT OBJECT
                Ok = gActiveCAD.Next(lObj)
            Loop
            udtLayout.MaxX = dTemp
            CheckPieces = dTemp

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Function

    Friend Sub DrawRectangle()
        'DRAWS A RECTANGLE USING THE FABRIC WIDTH FOR THE HEIGHT
        'AND THE FABRIC LENGTH FOR THE WIDTH.

        Dim bp0 As Point2d = New Point2d
        Dim bp1 As Point2d = New Point2d
        Dim bp2 As Point2d = New Point2d
        Dim bp3 As Point2d = New Point2d
        Dim p04 As Point2d = New Point2d
        Dim p14 As Point2d = New Point2d
        Dim p05 As Point2d = New Point2d
        Dim p15 As Point2d = New Point2d
        Dim dTempFw As Double = 0

        ' SpreadType 1 draws half the fabric width, so a fabric width of 60 is drawn 30 high; any
        ' other type uses the full width.
        If udtLayout.SpreadType = 1 Then
            dTempFw = udtLayout.FWidth / 2
        Else
            dTempFw = udtLayout.FWidth
        End If

        Try
            ' The corners run clockwise from the origin with Y going negative, so the fabric lies
            ' below the X axis from 0 to FLength.
            bp0.X = 0
            bp0.Y = 0
            bp1.X = udtLayout.FLength
            bp1.Y = 0
            bp2.X = udtLayout.FLength
            bp2.Y = -dTempFw
            bp3.X = 0
            bp3.Y = -dTempFw

            gActiveCAD.SetLayer(-1, lyLayout)
            gActiveCAD.SetColor(-1, Color.Blue)
            gActiveCAD.SetLineWidth(-1, 2)
            AddLineBP(bp3, bp0)
            AddLineBP(bp0, bp1)
            AddLineBP(bp2, bp3)

            ' The right-hand end at X = FLength, the edge that moves when CurrentLength
            ' recalculates the length, is drawn red and thicker than the other three sides.
            gActiveCAD.SetLineWidth(-1, 3)
            gActiveCAD.SetColor(-1, Color.Red)
            AddLineBP(bp1, bp2)

            'SELVAGE LINES
            If udtLayout.SpreadType = 0 Then
                'Draw TopSelvage Line
                If udtLayout.TopSelvage > 0 Or udtLayout.TopSelvage > udtLayout.BottomSelvage Then
                    ' For SpreadType 0, the top selvage is measured down from Y = 0 and the bottom
                    ' selvage up from the lower edge. With FWidth 60, TopSelvage 1 and
                    ' BottomSelvage 1.5, the lines sit at Y = -1 and Y = -58.5.
                    p04.X = 0
                    p04.Y = -(udtLayout.TopSelvage)
                    p14.X = udtLayout.FLength
                    p14.Y = -(udtLayout.TopSelvage)
                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)
                    AddLineBP(p04, p14)
                End If

                'Draw BottomSelvage Line
                If udtLayout.BottomSelvage > 0 Then
                    p05.X = 0
                    p05.Y = -(dTempFw - udtLayout.BottomSelvage)
                    p15.X = udtLayout.FLength
                    p15.Y = -(dTempFw - udtLayout.BottomSelvage)
                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)
                    AddLineBP(p05, p15)
                End If

            Else
                'Draw Slice Selvage Line
                If udtLayout.TopSelvage > 0 And udtLayout.TopSelvage > udtLayout.BottomSelvage Then
                    ' Other spread types draw a single line for whichever selvage is positive and
                    ' larger, measured down from Y = 0. TopSelvage 1 and BottomSelvage 2 put it at
                    ' Y = -2, and equal values draw neither.
                    p04.X = 0
                    p04.Y = -(udtLayout.TopSelvage)
                    p14.X = udtLayout.FLength
                    p14.Y = -(udtLayout.TopSelvage)
                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)
                    AddLineBP(p04, p14)
                End If


                If udtLayout.BottomSelvage > 0 And udtLayout.BottomSelvage > udtLayout.TopSelvage Then
                    p04.X = 0
                    p04.Y = -(udtLayout.BottomSelvage)
                    p14.X = udtLayout.FLength
                    p14.Y = -(udtLayout.BottomSelvage)
                    gActiveCAD.SetLineWidth(-1, 2)
                    gActiveCAD.SetLineType(-1, 18)
                    gActiveCAD.SetColor(-1, Color.Blue)
                    AddLineBP(p04, p14)
                End If
            End If

            ' The current color, width and line type are reset so entities added later do not
            ' inherit the selvage line style.
            gActiveCAD.SetColor(-1, Color.Blue)
            gActiveCAD.SetLineWidth(-1, 0)
            gActiveCAD.SetLineType(-1, 0)

            gActiveCAD.ZoomAllTool()
            ' Locking the layout layer keeps the drawn rectangle from being edited; EraseWalls
            ' unlocks it before erasing.
            gActiveCAD.SetLayerLock(lyLayout, True)


        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

    Friend Sub EraseWalls()
        'ERASE DATA ON THE WALLS LAYER

        Dim Ok As Boolean

        ' The layer is unlocked first because DrawRectangle leaves it locked, and it stays
        ' unlocked when this routine ends.
        gActiveCAD.SetLayerLock(lyLayout, False)

        'DESELECT EVERYTHING
        Ok = gActiveCAD.DeSelectAll

        'DETERMINE IF THERE IS ANY DATA ON THE LAYER
        Ok = gActiveCAD.GetLayerHasData(lyLayout)

        If Ok = True Then

            'SET FILTER TO ALL DATA ON THIS LAYER
            Ok = gActiveCAD.SetSelectionFilter(-1, lyLayout, -1, -1, -1)
            ' The filter must be active before SelectAll so that only entities on the layout layer
            ' are picked and erased.
            gActiveCAD.SetSelectionFilterActive(True)

            'SELECT ALL DATA ON THE LAYER
            Ok = gActiveCAD.SelectAll

            If gActiveCAD.IsAnythingSelected = True Then

                'ERASE THE DATA ON THE LAYER
                Ok = gActiveCAD.EraseSelected

            End If
        End If

        'TURN OFF FILTER
        Ok = gActiveCAD.DeSelectAll
        ' Every filter slot is set back to -1 and the filter is turned off, so later SelectAll
        ' calls see the whole drawing.
        Ok = gActiveCAD.SetSelectionFilter(-1, -1, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

    End Sub

    ''' <summary>
    ''' Follows the same steps as EraseWalls for the text layer, without touching the layer lock.
    ''' </summary>
    Friend Sub EraseText()
        ''ERASE DATA ON THE TEXT LAYER

        Dim Ok As Boolean

        'DESELECT EVERYTHING
        Ok = gActiveCAD.DeSelectAll

        'DETERMINE IF THERE IS ANY DATA ON THE LAYER
        Ok = gActiveCAD.GetLayerHasData(lyText)

        If Ok Then

            'SET FILTER TO ALL DATA ON THIS LAYER
            Ok = gActiveCAD.SetSelectionFilter(-1, lyText, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)

            'SELECT ALL DATA ON THE LAYER
            Ok = gActiveCAD.SelectAll

            If gActiveCAD.IsAnythingSelected = True Then

                'ERASE THE DATA ON THE LAYER
                Ok = gActiveCAD.EraseSelected

            End If
        End If

        'TURN OFF FILTER
        Ok = gActiveCAD.DeSelectAll
        ' Here the layer slot is set to Obj.Layer rather than -1, but the filter is switched off
        ' on the next line.
        Ok = gActiveCAD.SetSelectionFilter(-1, Obj.Layer, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(False)

    End Sub

    ''' <summary>
    ''' Order matters here: CheckPieces must set MaxX before FLength is taken from it, and the
    ''' layout layer must be erased and unlocked before DrawRectangle draws the rectangle at the new
    ''' length.
    ''' </summary>
    Friend Sub CurrentLength()

        Dim s As String = ""
        Dim u As String = ""

        Try
            udtLayout.MaxX = 0

            udtLayout.MaxX = CheckPieces()
            udtLayout.FLength = Math.Round(udtLayout.MaxX, 2)

            ' Both strings use FLength in drawing units. For iUnits 0, yards are FLength / 36, so
            ' 90 gives 2.5; for iUnits 1, the value scaled by dUnits is multiplied by 0.01. Any
            ' other iUnits leaves the second part empty.
            u = Math.Round(udtLayout.FLength * udtGlobal.dUnits, 2) & " " & udtGlobal.sUnits
            Select Case udtGlobal.iUnits
                Case 0
                    s = Math.Round((udtLayout.FLength / 36), 2) & " " & udtGlobal.sYdUnits
                Case 1
                    s = Math.Round(udtLayout.FLength * udtGlobal.dUnits * 0.01, 2) & " " & udtGlobal.sYdUnits
            End Select

            frmYardageMain.lblCurrLengthIns.Caption = "Current Length: " & u & " / " & s

            EraseWalls()
            EraseStripePlaid()
            DrawRectangle()
            AddSpreadText()

            If gbShowStripePlaid Then
                ' The stripe routine is given the new length before redrawing so its pattern spans
                ' the resized rectangle.
                udtStripe.StripeFLength = udtLayout.FLength
                ShowStripePlaidOnLayout()
            End If

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

    ''' <summary>
    ''' Writes two text lines on the text layer below the fabric rectangle, replacing any earlier
    ''' text. It reads MaxX, so its figure is current only after CheckPieces or CurrentLength has
    ''' run.
    ''' </summary>
    Friend Sub AddText()
        ''ADDS FABRIC LENGTH & WIDTH  TEXT

        Dim lPos As Double = 0

        Try

            ' The first line is placed 2 units below the drawn lower edge: FWidth 60 gives Y = -62
            ' for SpreadType 0 and Y = -32 for any other type.
            Select Case udtLayout.SpreadType
                Case 0
                    lPos = -(udtLayout.FWidth + 2)
                Case Else
                    lPos = -((udtLayout.FWidth / 2) + 2)
            End Select

            udtLayout.FLength = Math.Round(udtLayout.MaxX, 2)

            If gActiveCAD.GetLayerHasData(lyText) = True Then
                EraseText()
            End If

            gActiveCAD.SetLayer(-1, lyText)
            gActiveCAD.SetTextHeight(-1, 1)

            'LENGTH USING UNITS
            Select Case udtGlobal.iUnits
                Case 0 'REGULAR ENGLISH TO YRDS AND FRACTIONAL INCHES
                    sMsg = "Fabric Length: "
                    TextString = sMsg & udtLayout.FLength & " " & udtGlobal.sUnits
                    sMsg = "Fabric Length: "
                    ' Yards come from inches, so FLength 90 shows as 90 in sUnits followed by 2.5
                    ' in sYdUnits on the same line.
                    TempLength = udtLayout.FLength / 36
                    TextString = TextString & "    " & sMsg & Math.Round(TempLength, 2) & " " & udtGlobal.sYdUnits
                Case 1 'METRIC CM TO YRDS AND METERS
                    sMsg = "Fabric Length: "
                    TempLength = udtLayout.FLength * udtGlobal.dUnits
                    TextString = sMsg & Math.Round(TempLength, 2) & " " & udtGlobal.sUnits
                    sMsg = "Fabric Length: "
                    ' The value is rounded to two places before it is joined, so a scaled length
                    ' of 250 becomes 2.5.
                    TempLength = Math.Round(((udtLayout.FLength * udtGlobal.dUnits) * 0.01), 2)
                    TextString = TextString & "    " & sMsg & TempLength & " " & udtGlobal.sYdUnits
            End Select

            dpP0.X = 0
            dpP0.Y = lPos
            AddTextBP(dpP0, TextString)

            'TEXT STRING FOR WIDTH
            TextString = "Fabric Width: " & udtLayout.DisplayWidth & " " & udtGlobal.sUnits

            dpP0.X = 0
            ' The second line goes 1.25 units below the first, so dpP0 must still hold the first
            ' line's position at this point.
            dpP0.Y = dpP0.Y - 1.25
            ' DateTime.Today has no time part, so VB's string conversion shows only the date, in
            ' the current culture's short format.
            TextString = TextString & "    Date:  " & DateTime.Today

            AddTextBP(dpP0, TextString)

            ' Obj.Layer is restored as the current layer so later drawing does not land on the
            ' text layer.
            gActiveCAD.SetLayer(-1, Obj.Layer)

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

    Friend Sub AddSpreadText()
        'ADD FOLDLINE TEXT FOR A FOLDED SPREAD


        Dim pText As Point2d = New Point2d

        Try

            ' Only SpreadType 1 gets a label, placed at (1, 1) just above the rectangle's top edge
            ' at Y = 0. gsPieceName is overwritten with the label text, and the current layer
            ' stays set to the layout layer afterwards.
            If udtLayout.SpreadType = 1 Then
                pText.X = 1
                pText.Y = 1
                gsPieceName = "Foldline"
                gActiveCAD.SetTextAngle(-1, 0)
                gActiveCAD.SetTextHeight(-1, 1)
                gActiveCAD.SetLayer(-1, lyLayout)
                AddTextBP(pText, gsPieceName)

            End If

        Catch exp As Exception
            GeneralError(Reflection.MethodBase.GetCurrentMethod().Name, exp)
        End Try

    End Sub

End Module
