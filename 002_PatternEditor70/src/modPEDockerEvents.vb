' Handles the Apply actions of the docker panel. Each routine reads its text boxes and option
' values from frmDocker and checks the required fields. If a field is empty it shows a CustomBox
' message and returns early. Otherwise it divides most lengths by udtGlobal.dUnits and then either
' drives gActiveCAD directly or hands off to tool modules such as modPEDesignTools,
' modPELocateTools or modPENotchTools. Many routines finish by redrawing, closing or hiding the
' docker, clearing frmMain.lblCmd and resetting glCurrUserTool or recording glToolID, so the main
' form knows which tool is active. Routines that start an interactive CAD tool (copy, radial copy,
' chamfer, offset, fillet, symbol place) configure it and leave it running for mouse input; the
' others finish their edit before returning.
Imports System.IO
Imports PatternEditor70.modPEFunctionCalls
Imports PatternEditor70.modPECalculations

''' <summary>
''' Every routine is Friend and reaches frmDocker and frmMain through their default form instances,
''' so the values read are whatever the docker currently shows. Shared points such as gdpP0,
''' glEHandle0 and the alignment points come from modPEGlobals and must already be filled in by the
''' mouse handling before these routines run.
''' </summary>
Module modPEDockerEvents

    '<Summary>
    'This module is used to contain the code from frmDocker events
    '<Remarks>
    'Date - 08/09/2007
    '<Revisions>
    '</Summary>

#Region "Declarations"

    'General Error Message Variables
    Dim sMsg As String = ""
    ''' <summary>
    ''' sMsg and iResponse are shared by every routine here. Each validation branch overwrites them
    ''' before calling CustomBox. iResponse is read back only in SaveSymbolEvent's overwrite
    ''' question; everywhere else the answer is ignored.
    ''' </summary>
    Dim iResponse As Integer = 0

#End Region

    ''' <summary>
    ''' Runs up to four independent passes over the current selection, in a fixed order: type
    ''' (layer), width, style and colour, each gated by its own flag. The type pass can deselect
    ''' entities whose kind does not suit the chosen layer, so the later passes see only what
    ''' survived. At the end everything is deselected. If anything was dropped, one summary warning
    ''' is shown.
    ''' </summary>
    Friend Sub ChangePropertiesEvent(ByVal iCHWidth As Integer, ByVal iCHStyle As Integer, ByVal iCHLayer As Integer, ByVal iCHColor As System.Drawing.Color, ByVal bChangeColor As Boolean, ByVal bChangeWidth As Boolean, ByVal bChangeStyle As Boolean, ByVal bChangeType As Boolean)

        'Purpose:
        'This sub changes the properties associated with the selcted objects

        Dim udtP1 As modPEStructures.Point2d
        ' Holds the current entity through every loop below. It is filled by First, FirstSelected
        ' and NextSelected.
        Dim lEHandle1 As Long = -1
        Dim bRtn As Boolean = False
        Dim lEKind As Long = -1
        ' Becomes True the first time any type branch drops an entity of an unsuitable kind. It is
        ' read only at the end, so the user sees one message rather than one per entity.
        Dim biolock As Boolean = False

        Dim sVar As String = ""

        ' The value -1 held here is what the line, arc and polygon branches hand to SetXData
        ' together with 5.
        Dim ierror As Integer = -1

        ' Guard on an empty selection. Without it every loop below would do nothing silently;
        ' instead the user is asked to select first and nothing is changed.
        If modPEGlobals.gActiveCAD.IsAnythingSelected = False Then
            sMsg = "Please select objects to change." 'Please select an object first.
            iResponse = modPEUtilities.CustomBox(sMsg, 1)
            Exit Sub
        End If

        Try

            ' iCHLayer decides which entity kinds are accepted. Seam and sew lines take kinds 1
            ' and 8. Internal lines also take 2 and 3. Construction lines take 1, 3 and 8. Dart
            ' legs take 1 and 8. Grain and fold lines take only 1. A layer code matching no case
            ' changes nothing but still reaches the redraw.
            If bChangeType Then 'change whether ref line, foldline, grainline, etc...
                Select Case iCHLayer
                    Case 1  'seamline
                        ' The handle from First is replaced at once by FirstSelected, and only
                        ' FirstSelected's result decides whether the loop starts.
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                Case 1 'Line
                                    modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, iCHLayer)
                                    ' The result of SetXData is stored in bRtn, but NextSelected
                                    ' overwrites bRtn before the loop test. Only the selection
                                    ' walk decides when the loop ends.
                                    bRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, ierror)
                                Case 8 'Arc
                                    modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, iCHLayer)
                                    bRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, ierror)
                                Case Else
                                    ' The rejected entity is taken out of the selection, so the
                                    ' width, style and colour passes later in this same call skip
                                    ' it too.
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                    Case 14 'sewline
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                Case 1 'Line
                                    modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, iCHLayer)
                                    bRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, ierror)
                                Case 8 'Arc
                                    modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, iCHLayer)
                                    bRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, ierror)
                                Case Else
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                    Case 8 'Internal Line
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                ' Polylines (kind 2) are accepted only by this branch; every other
                                ' layer choice deselects them.
                                Case 1, 2, 3, 8 'Line, Polyline, Polygon, arc
                                    modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, iCHLayer)
                                    bRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, ierror)
                                Case Else
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                    Case 11 'Construction Line
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                ' Construction lines accept polygons but not polylines, unlike the
                                ' internal-line branch above.
                                Case 1, 3, 8 'Line, Polygon, Arc
                                    modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, iCHLayer)
                                    bRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, ierror)
                                Case Else
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                    Case 40 'Dart Leg
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                Case 1 'Line
                                    bRtn = modPEGlobals.gActiveCAD.GetPoint(lEHandle1, 0, udtP1.X, udtP1.Y)
                                    sVar = "DartLeg"
                                    ' Reference-line types are not applied through colour and
                                    ' layer as above. The label string and the entity handle are
                                    ' given to modSymbolTools.ChangeRefLines, which makes the
                                    ' change.
                                    modSymbolTools.ChangeRefLines(sVar, lEHandle1)
                                Case 8 'Arc
                                    bRtn = modPEGlobals.gActiveCAD.GetPoint(lEHandle1, 0, udtP1.X, udtP1.Y)
                                    sVar = "DartLeg"
                                    modSymbolTools.ChangeRefLines(sVar, lEHandle1)
                                Case Else
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                    ' Only straight lines (kind 1) can become grainlines. An arc selected for a
                    ' grainline is deselected and counted in biolock, unlike the dart-leg branch,
                    ' which accepts arcs.
                    Case 7 'Grainline
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                Case 1 'Line
                                    bRtn = modPEGlobals.gActiveCAD.GetPoint(lEHandle1, 0, udtP1.X, udtP1.Y)
                                    sVar = "Grainline"
                                    modSymbolTools.ChangeRefLines(sVar, lEHandle1)
                                Case Else
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                    ' Same filter as the grainline branch, with the label "FoldLine" passed on
                    ' instead.
                    Case 49 'Foldline
                        bRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
                        bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                        Do Until bRtn = False
                            lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                            Select Case lEKind
                                Case 1 'Line
                                    bRtn = modPEGlobals.gActiveCAD.GetPoint(lEHandle1, 0, udtP1.X, udtP1.Y)
                                    sVar = "FoldLine"
                                    modSymbolTools.ChangeRefLines(sVar, lEHandle1)
                                Case Else
                                    bRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle1, False)
                                    biolock = True
                            End Select
                            bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                        Loop
                End Select
                ' Redraws once after the whole type pass rather than after each entity.
                modPEGlobals.gActiveCAD.RedrawTool()
            End If
            'change width
            If bChangeWidth = True Then
                ' Checked again because the type pass may have deselected every entity; in that
                ' case the width pass is skipped.
                If modPEGlobals.gActiveCAD.IsAnythingSelected = True Then
                    bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                    Do Until bRtn = False
                        lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                        ' Symbols (kind 14) are handed to ChangeSymbolProperties, which walks the
                        ' whole selection itself and applies every flag that is set, not only
                        ' width. With two symbols selected it is called twice, and each call sets
                        ' both definitions to the same values.
                        If lEKind = 14 Then 'symbol
                            ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth, bChangeStyle)
                        Else
                            ' A width of -1 means no width was chosen, and the entity keeps its
                            ' current width.
                            If iCHWidth <> -1 Then modPEGlobals.gActiveCAD.SetLineWidth(lEHandle1, iCHWidth)
                        End If
                        bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                    Loop
                End If
            End If
            'change style
            If bChangeStyle Then
                If modPEGlobals.gActiveCAD.IsAnythingSelected = True Then
                    bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                    Do Until bRtn = False
                        lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                        If lEKind = 14 Then 'symbol
                            ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth, bChangeStyle)
                        Else
                            ' As with width, a style of -1 leaves the line type as it is.
                            If iCHStyle <> -1 Then modPEGlobals.gActiveCAD.SetLineType(lEHandle1, iCHStyle)
                        End If
                        bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                    Loop
                End If
            End If

            'change color
            If bChangeColor = True Then
                ' Unlike the width and style passes, this pass has no IsAnythingSelected check.
                ' With an empty selection FirstSelected returns False and the loop body never
                ' runs.
                bRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                Do Until bRtn = False
                    lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                    If lEKind = 14 Then 'symbol
                        ChangeSymbolProperties(iCHWidth, iCHStyle, iCHColor, bChangeColor, bChangeWidth, bChangeStyle)
                    Else
                        ' Non-symbol entities get the colour even if the type pass already set the
                        ' same colour on them.
                        modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                    End If
                    bRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
                Loop
            End If

            'deselect everything that was selected
            bRtn = modPEGlobals.gActiveCAD.DeSelectAll()
            ' The redraw comes after DeSelectAll, so the drawing is refreshed with the new
            ' properties and nothing left selected for the next tool.
            modPEGlobals.gActiveCAD.RedrawTool()

            ' One warning covers every entity dropped by any branch of the type pass.
            If biolock = True Then
                sMsg = "Some objects selected could not be changed.  These objects were deselected."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
            End If

            'reset layer and color to -1 to reset
            iCHLayer = -1
            ' iCHLayer and iCHColor are ByVal parameters, so these resets touch only the local
            ' copies.
            iCHColor = System.Drawing.Color.Empty

            ' Clearing glCurrUserTool ends the current user tool once the properties have been
            ' applied.
            modPEGlobals.glCurrUserTool = 0

        Catch ex As Exception
            ' Failures in every routine here are reported the same way: the running method's name,
            ' taken by reflection, and the exception go to GeneralError or GeneralErrorNoDialog.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Walks every selected entity. For each symbol it enters the definition named by
    ''' GetSymbolName, changes each entity in the definition whose flag is set (a width or style
    ''' of -1 is left as it is), and returns with SetEntitySection before moving on.
    ''' </summary>
    Friend Sub ChangeSymbolProperties(ByVal iCHWidth As Integer, ByVal iCHStyle As Integer, ByVal iCHColor As System.Drawing.Color, ByVal bChangeColor As Boolean, ByVal bChangeWidth As Boolean, ByVal bChangeStyle As Boolean)

        'Purpose:
        'Goes through the symbol and changes all color or layer values
        'updates symbol with new values
        'Passed: iColor, ECol, iLay, iCHWidth,iCHStyle

        Dim lEHandle1 As Long
        Dim bRtn As Boolean
        Dim sSymName As String
        Dim bBoolRtnEnt As Boolean
        Dim bBoolRtn As Boolean
        Dim lEHandle2 As Long

        Try
            ' Two handles are used. lEHandle2 walks the selected entities in the drawing, while
            ' lEHandle1 walks the entities inside one symbol definition, so the inner walk never
            ' overwrites the outer position.
            bBoolRtnEnt = modPEGlobals.gActiveCAD.FirstSelected(lEHandle2)
            Do Until bBoolRtnEnt = False
                ' Only entities whose kind equals objSymbols are entered; any other selected
                ' entity is passed over without change.
                If modPEGlobals.gActiveCAD.GetKind(lEHandle2) = objSymbols Then 'symbol
                    'for every symbol selected modify entities
                    sSymName = modPEGlobals.gActiveCAD.GetSymbolName(lEHandle2)
                    'enter symbol definition
                    bBoolRtn = modPEGlobals.gActiveCAD.SetDefSection(sSymName)
                    ' If SetDefSection fails, AndAlso skips First, so bRtn is False and no entity
                    ' is changed. SetEntitySection below still runs in that case.
                    bRtn = bBoolRtn AndAlso modPEGlobals.gActiveCAD.First(lEHandle1)
                    Do Until bRtn = False
                        ' Colour has no -1 sentinel. When the flag is set the colour is applied as
                        ' given, even if it is Color.Empty.
                        If bChangeColor = True Then modPEGlobals.gActiveCAD.SetColor(lEHandle1, iCHColor)
                        If bChangeStyle = True AndAlso iCHStyle <> -1 Then modPEGlobals.gActiveCAD.SetLineType(lEHandle1, iCHStyle)
                        If bChangeWidth = True AndAlso iCHWidth <> -1 Then modPEGlobals.gActiveCAD.SetLineWidth(lEHandle1, iCHWidth)
                        bRtn = modPEGlobals.gActiveCAD.Next(lEHandle1)
                    Loop
                    ' Returning to the entity section before NextSelected keeps the outer walk on
                    ' the drawing's selection rather than inside the definition.
                    bBoolRtn = modPEGlobals.gActiveCAD.SetEntitySection()
                End If
                bBoolRtnEnt = modPEGlobals.gActiveCAD.NextSelected(lEHandle2)
            Loop

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Starts the CAD copy tool with the number of copies typed in txtCO and leaves it running so
    ''' the user can pick objects with the mouse. The docker is only hidden, not closed.
    ''' </summary>
    Friend Sub CopyObjectsEvent()

        'Purpose:
        'This subroutine checks for copy input and then executes copy command

        Dim iInput As Integer = 0

        Try

            ' Only an empty box is caught here. Text that is not a number passes this test and
            ' then fails at the Integer conversion below, which lands in the Catch.
            If frmDocker.txtCO.Text = "" Then
                sMsg = My.Resources.str323 'Please enter a Number of Copies.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If

            iInput = frmDocker.txtCO.Text

            'perform copy
            modPEGlobals.gActiveCAD.CopyTool()
            ' The tool is started first and configured afterwards: dialogs are turned off and the
            ' copy count is set on the running copy tool.
            modPEGlobals.gActiveCAD.SetUseToolDialogs(False)
            modPEGlobals.gActiveCAD.SetToolNumCopies(iInput)
            ' glToolID records the id of the tool just started, which is how the rest of the
            ' program sees which CAD tool is current.
            modPEGlobals.glToolID = modPEGlobals.gActiveCAD.GetCurrentToolId()
            ' Hide keeps the form and its field values, unlike CloseDocker, which the finishing
            ' routines use.
            frmDocker.Hide()
            frmMain.lblCmd.Text = My.Resources.str320 'Copy -> Select object for copy (<Esc> when done.)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Checks that a distance is entered and that a direction was chosen (-1 means none). It then
    ''' calls DartTransfer only when CheckForSelected approves the selection. On success the two
    ''' direction options are cleared and the distance box is reset to 100 before the docker closes.
    ''' </summary>
    Friend Sub DartTransferEvent(ByVal iRotateDirection As Integer)

        'Purpose:
        'This subroutine moves dart edge points from one segment to adjacent segment

        Dim dDistance As Double

        Try
            If frmDocker.txtDT.Text = "" Then
                sMsg = My.Resources.str406 'Please enter measurement for dart move.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            If iRotateDirection = -1 Then
                sMsg = My.Resources.str407 'Please select direction to transfer dart.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            If modPECommands.CheckForSelected() Then
                ' Unlike most routines here, the distance is passed on as typed, without dividing
                ' by udtGlobal.dUnits.
                dDistance = frmDocker.txtDT.Text
                'Move Dart Points
                modPEDesignTools.DartTransfer(dDistance, iRotateDirection)
                frmMain.lblCmd.Text = "" 'after done
            Else
                ' When CheckForSelected returns False the routine leaves here, before the reset
                ' below, so the docker keeps the user's direction and distance.
                Exit Sub
            End If
            frmDocker.optDT0.Checked = False
            frmDocker.optDT1.Checked = False
            ' Puts the default of 100 back for the next dart transfer.
            frmDocker.txtDT.Text = "100"
            '30200 Was not closing in first procedure when popped from
            'Tool properties bar
            CloseDocker()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Turns the current selection into a symbol file. It checks the name and asks before
    ''' overwriting an existing file. It marks the first selected entity, moves every selected
    ''' entity to the internal-line layer and colour, and adds an automatic reference point. Finally
    ''' it applies the do-not-explode checkbox and saves to gsSystemPath\Symbols\&lt;name&gt;.sym.
    ''' </summary>
    Friend Sub SaveSymbolEvent()

        'Purpose:
        'Create a new symbol from current selection

        Dim bBoolRtn As Boolean = False
        Dim lEHandle1 As Long = 0
        Dim iCol As Integer = 0
        Dim sSymName As String = ""
        Dim sSymPathAndName As String = ""

        Try

            If frmDocker.txtSY.Text = "" Then
                sMsg = "Please enter symbol name."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' Trim removes leading and trailing spaces, so " Collar " and "Collar" refer to the
            ' same file.
            sSymName = Trim(frmDocker.txtSY.Text)
            'Check for duplicate names
            If File.Exists(modPEGlobals.gsSystemPath & "\Symbols\" & sSymName & ".sym") Then
                sMsg = "Symbol already exists. Overwrite existing symbol?"
                ' Style 2 asks a question. A response of 1 leaves without saving; any other
                ' response goes on and overwrites the existing file.
                iResponse = modPEUtilities.CustomBox(sMsg, 2)
                If iResponse = 1 Then
                    Exit Sub
                End If
            End If
            'Set tie points so it will recognised as symbol by draw
            bBoolRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
            iCol = 13
            ' Only the first selected entity receives 13 through SetXData. The loop below then
            ' recolours every selected entity, starting with that same first one. The loop runs
            ' only when SetXData returns True, because its result is the first loop test.
            bBoolRtn = modPEGlobals.gActiveCAD.SetXData(lEHandle1, 5, iCol)
            Do Until bBoolRtn = False
                modPEGlobals.gActiveCAD.SetLayer(lEHandle1, lyInternalLine)  'internal lines
                modPEGlobals.gActiveCAD.SetColor(lEHandle1, colInternalLine)
                bBoolRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
            Loop
            'Create Reference Point
            bBoolRtn = modPEGlobals.gActiveCAD.SymbolCreateAutoRefPoint(sSymName)
            'Do Not Explode Checkbox
            modPEGlobals.gActiveCAD.SetDoNotExplodeDef(sSymName, frmDocker.chkSY.Checked)
            'save symbol
            sSymPathAndName = modPEGlobals.gsSystemPath & "\Symbols\" & sSymName & ".sym"
            ' Writes to the same path that the duplicate check above tested, so the overwrite
            ' question and the save always refer to one file.
            bBoolRtn = modPEGlobals.gActiveCAD.SaveLAS(sSymPathAndName)
            'Redraw the tool
            modPEGlobals.gActiveCAD.RedrawTool()

            'Close the docker
            CloseDocker()
            ' The undo level is cleared after the symbol has been written and the docker closed.
            modPEGlobals.giUndoLevel = 0
            frmMain.lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mode 0 reads txtLP0 and divides it by dUnits. Mode 1 reads txtLP1 and uses it unconverted.
    ''' Both modes then run LocatePointTool with that value and the mode number. Any other mode
    ''' matches no case, so dInput stays 0 and the tool still runs.
    ''' </summary>
    Friend Sub LocatePointsEvent(ByVal iLocatePointType As Integer)

        'Purpose:
        'Locate Points with traditional or dynamic input

        Dim dInput As Double = 0

        Try

            'check for input
            Select Case iLocatePointType
                Case 0 'Traditional Input
                    If frmDocker.txtLP0.Text = "" Then
                        sMsg = My.Resources.str713 'Please enter measurement
                        iResponse = modPEUtilities.CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    ' Worked example: with dUnits at 25.4, an entry of 50.8 reaches the tool as
                    ' 2.0.
                    dInput = frmDocker.txtLP0.Text / udtGlobal.dUnits
                    ' The remembered distance is the text as typed, in entry units, not the
                    ' converted dInput.
                    modPEGlobals.gdPrevLocateDist = frmDocker.txtLP0.Text
                Case 1 'Dynamic Input
                    If frmDocker.txtLP1.Text = "" Then
                        sMsg = My.Resources.str713 'Please enter measurement
                        iResponse = modPEUtilities.CustomBox(sMsg, 1)
                        Exit Sub
                    End If
                    ' The dynamic-input value is not divided by dUnits.
                    dInput = frmDocker.txtLP1.Text
            End Select
            'Run Tool
            modPELocateTools.LocatePointTool(dInput, iLocatePointType)
            'Close docker
            CloseDocker()
            frmMain.lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Both chamfer boxes are required, and an empty one gets the focus so the user can type
    ''' straight away. The two distances are converted by dUnits and set on the CAD control before
    ''' ChamferTool starts. The tool then waits for the user to pick entities, and the docker stays
    ''' open.
    ''' </summary>
    Friend Sub MitreEvent()

        Try

            'data entry checks
            If frmDocker.txtMT0.Text = "" Then
                'Please Enter Chamfer Distance or Angle. 
                sMsg = My.Resources.str833
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtMT0.Focus()
                Exit Sub
            ElseIf frmDocker.txtMT1.Text = "" Then
                'Please Enter Chamfer Distance or Angle. 
                sMsg = My.Resources.str833
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtMT1.Focus()
                Exit Sub
            End If

            Dim dValue1, dValue2 As Double

            ' Both values use the same conversion. For example, 10 and 5 with dUnits at 25.4
            ' become about 0.394 and 0.197.
            dValue1 = frmDocker.txtMT0.Text / udtGlobal.dUnits
            dValue2 = frmDocker.txtMT1.Text / udtGlobal.dUnits
            frmMain.lblCmd.Text = My.Resources.str831 'Chamfer - Select first entity.
            modPEGlobals.gActiveCAD.SetChamferDist1(dValue1)
            modPEGlobals.gActiveCAD.SetChamferDist2(dValue2)
            modPEGlobals.gActiveCAD.ChamferTool()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Converts the typed distance by dUnits and passes it to modPEDartTools.MoveDartPoint, then
    ''' closes the docker and clears the prompt. An empty box only shows the message.
    ''' </summary>
    Friend Sub MoveDartPointEvent()

        'Purpose:
        'This subroutine moves dart edge points from one segment to adjacent segment

        Try
            If frmDocker.txtMD.Text = "" Then
                sMsg = My.Resources.str805 'Please enter measurement for dart move.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            Else
                Dim dDistance As Double
                dDistance = frmDocker.txtMD.Text / udtGlobal.dUnits
                'Move Dart Points
                modPEDartTools.MoveDartPoint(dDistance)
                'Close docker
                CloseDocker()
                'Clear text from the command line
                frmMain.lblCmd.Text = "" 'after done
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the raw entry for reuse, converts it by dUnits and starts FixedDistOffsetTool with
    ''' it. The tool stays active until the user ends it, and the docker is not closed here.
    ''' </summary>
    Friend Sub OffsetEvent()

        'Purpose:
        'This subroutine runs the Fixed Distance Offset tool

        Dim dDistance As Double = 0
        Dim lState As Long = -1 ' state of current tool
        Dim lToolId As Long = -1 ' integer that represents tool

        Try

            If frmDocker.txtOF.Text = "" Then
                sMsg = My.Resources.str902 'Please enter the offset distance.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtOF.Focus()
                Exit Sub
            End If

            ' gdPrevOffsetDist keeps the value in entry units; dDistance below holds the converted
            ' value.
            modPEGlobals.gdPrevOffsetDist = frmDocker.txtOF.Text
            dDistance = frmDocker.txtOF.Text / udtGlobal.dUnits

            frmMain.lblCmd.Text = My.Resources.str901 'Offset Selected Lines <Esc> to end.
            modPEGlobals.gActiveCAD.FixedDistOffsetTool(dDistance)
            lToolId = modPEGlobals.gActiveCAD.GetCurrentToolId()
            lState = modPEGlobals.gActiveCAD.GetCurrentToolState()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Works like CopyObjectsEvent but for a radial copy. Both the span angle and the copy count
    ''' are required. The tool is started, dialogs are turned off, both values are set on the
    ''' running tool, and its id is stored before the docker is hidden.
    ''' </summary>
    Friend Sub RadialCopyEvent()

        'Purpose:
        'This subroutine checks for copy input and then executes copy command

        Dim dAngle As Double = 0
        Dim iNumCopies As Integer = 0

        Try

            If frmDocker.txtRCDeg.Text = "" Then
                sMsg = My.Resources.str952 'Please enter the span angle
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If

            If frmDocker.txtRCCopies.Text = "" Then
                sMsg = My.Resources.str953 'Please enter the # of copies
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' The angle goes to SetRadCopySpanAngle exactly as typed, with no dUnits or radian
            ' conversion.
            dAngle = frmDocker.txtRCDeg.Text
            iNumCopies = frmDocker.txtRCCopies.Text
            modPEGlobals.gActiveCAD.RadialCopyTool()
            modPEGlobals.gActiveCAD.SetUseToolDialogs(False)
            modPEGlobals.gActiveCAD.SetRadCopySpanAngle(dAngle)
            modPEGlobals.gActiveCAD.SetRadCopyNumCopies(iNumCopies)
            modPEGlobals.glToolID = modPEGlobals.gActiveCAD.GetCurrentToolId()
            frmDocker.Hide()
            frmMain.lblCmd.Text = My.Resources.str951 'Select object for radial copy.

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' A typed, nonzero angle in txtRA takes priority. Otherwise the preset direction picks a
    ''' multiple of 45 degrees. The angle is converted to radians, and the selection, if any, is
    ''' rotated about gdpP0.
    ''' </summary>
    Friend Sub RotateByAngleEvent(ByVal iRotateDirection As Integer)

        Dim dStep As Double = 0

        Try

            ' Text "0" counts as no entry and falls through to the presets. The comparison with 0
            ' converts the text to a number, so non-numeric text raises an error that the Catch
            ' handles.
            If frmDocker.txtRA.Text <> "" AndAlso frmDocker.txtRA.Text <> 0 Then
                dStep = frmDocker.txtRA.Text
            Else
                If iRotateDirection = -1 Then
                    sMsg = "Please enter rotate direction" 'Please enter a rotation direction.
                    iResponse = modPEUtilities.CustomBox(sMsg, 1)
                    Exit Sub
                Else
                    ' Preset n gives 45 × (n + 1) degrees; for example, n = 2 gives 135. A value
                    ' above 6 matches no case and leaves dStep at 0, which rotates by nothing.
                    Select Case iRotateDirection
                        Case 0 '45
                            dStep = 45
                        Case 1 '90
                            dStep = 90
                        Case 2 '135
                            dStep = 135
                        Case 3 '180
                            dStep = 180
                        Case 4 '225
                            dStep = 225
                        Case 5 '270
                            dStep = 270
                        Case 6 '315
                            dStep = 315
                    End Select
                End If
            End If

            ' For example, 90 degrees becomes about 1.5708 radians, the form RotateSelectedBP
            ' receives.
            dStep = DEG2RAD(dStep)

            ' The rotation runs only when something is selected; the redraw and the docker close
            ' happen either way.
            If modPEGlobals.gActiveCAD.IsAnythingSelected Then
                RotateSelectedBP(gdpP0, dStep)
            End If

            modPEGlobals.gActiveCAD.RedrawTool()
            CloseDocker()

            frmMain.lblCmd.Text = "" 'after done
            modPEGlobals.glCurrUserTool = 0

        Catch ex As Exception

            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Turns a typed length into a rotation angle with CalcRotationAngle and rotates the selection
    ''' about gdpP0. A clockwise turn is expressed as a negative angle.
    ''' </summary>
    Friend Sub RotateByUnitsEvent(ByVal iRotateDirection As Integer)

        Dim dDistance As Double = 0
        Dim dStep As Double = 0

        Try

            If frmDocker.txtRU.Text = "" Then
                sMsg = My.Resources.str1115 'Please enter a unit.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            ' The length is converted to internal units before CalcRotationAngle sees it.
            dDistance = frmDocker.txtRU.Text / udtGlobal.dUnits

            ' Direction values other than 0 and 1 match no case, so dStep stays 0 and
            ' RotateSelectedBP runs with a zero angle.
            Select Case iRotateDirection
                Case 1 'CW  rotates selected object clockwise()
                    dStep = CalcRotationAngle(dDistance)
                    ' dStep - dStep - dStep equals -dStep. For example, 0.3 gives 0.3 - 0.3 - 0.3
                    ' = -0.3, which makes direction 1 the negative of direction 0.
                    dStep = dStep - dStep - dStep
                Case 0 'CCW  rotates selected object counterclockwise()
                    dStep = CalcRotationAngle(dDistance)
            End Select

            ' Unlike RotateByAngleEvent, there is no IsAnythingSelected check here;
            ' RotateSelectedBP is called whatever the selection.
            RotateSelectedBP(gdpP0, dStep)
            modPEGlobals.gActiveCAD.RedrawTool()
            CloseDocker()
            frmMain.lblCmd.Text = "" 'after done
            modPEGlobals.glCurrUserTool = 0

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Converts the typed allowance by dUnits and lets the CAD control build the seam allowance
    ''' from the selection. bSeamMitre is passed through unchanged.
    ''' </summary>
    Friend Sub SeamAllowanceEvent(ByVal bSeamMitre As Boolean)

        'Purpose:
        'SA tool, displays seam allowance docker and allows for changes to tool prior to use
        Dim dDistance As Double = 0
        Dim lToolId As Long = -1
        Dim lState As Long = -1
        Dim bRtn As Boolean = False

        Try

            If frmDocker.txtSL.Text = "" Then
                sMsg = My.Resources.str902 'Please enter the offset distance.
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtSL.Focus()
                Exit Sub
            End If

            dDistance = frmDocker.txtSL.Text / udtGlobal.dUnits

            ' The layer and colour are set before CreateSeamAllowanceFromSelected, the call that
            ' adds the new entities, so those entities come out on lyBoundary in colBoundary.
            modPEGlobals.gActiveCAD.SetSeamAllowanceLayer(lyBoundary)
            modPEGlobals.gActiveCAD.SetSeamAllowanceColor(colBoundary)
            bRtn = modPEGlobals.gActiveCAD.CreateSeamAllowanceFromSelected(dDistance, bSeamMitre)
            modPEGlobals.gActiveCAD.RedrawTool()
            lToolId = modPEGlobals.gActiveCAD.GetCurrentToolId()
            lState = modPEGlobals.gActiveCAD.GetCurrentToolState()
            ' The selection is cleared after the allowance is built, so the next tool starts with
            ' nothing selected.
            bRtn = modPEGlobals.gActiveCAD.DeSelectAll()
            CloseDocker()
            frmMain.lblCmd.Text = "" 'after done

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Removes from the selection every entity that is not on layer 14 and warns once if anything
    ''' was removed. What is left is the set that a following seam-allowance build would work on.
    ''' </summary>
    Friend Sub DeselectInvalidObjects()

        Dim bBoolRtn As Boolean = False
        Dim lEHandle As Long = -1
        Dim lELayer As Long = -1
        Dim bSelection As Boolean = False

        Try
            ' As in ChangePropertiesEvent, the handle from First is replaced at once by
            ' FirstSelected.
            bBoolRtn = modPEGlobals.gActiveCAD.First(lEHandle)
            bBoolRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle)
            'go through entities to gather required information
            Do Until bBoolRtn = False
                lELayer = modPEGlobals.gActiveCAD.GetLayer(lEHandle)
                If lELayer <> 14 Then 'sew line layer
                    ' Deselects during the NextSelected walk, the same pattern as the type pass in
                    ' ChangePropertiesEvent.
                    bBoolRtn = modPEGlobals.gActiveCAD.SetSelected(lEHandle, False)
                    bSelection = True
                End If
                bBoolRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle)
            Loop
            If bSelection Then
                sMsg = "Seam allowances can only be added to sew lines.  Some objects were deselected."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Requires a segment count, converts it to Integer and passes it to SegmentObjects, then
    ''' closes the docker and clears the prompt.
    ''' </summary>
    Friend Sub SegmentEvent()

        'Purpose:
        'Break objects into segments (number of segments)

        Dim iSegments As Integer = 0

        Try

            If frmDocker.txtSG.Text = "" Then
                sMsg = "Please enter the number of segments."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub

            Else
                ' Assigning the text to an Integer converts it, so non-numeric text raises an
                ' error that the Catch handles.
                iSegments = frmDocker.txtSG.Text

                modPELocateTools.SegmentObjects(iSegments)
                'Close Docker
                CloseDocker()
                'Clear text from the command line
                frmMain.lblCmd.Text = "" 'after done
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Selects only the most recently added entity (Last) and rotates it by 180 degrees about
    ''' gdpP0. SquareLineEvent draws its line starting at gdpP0, so this turns that line to the
    ''' opposite side of the same start point. Everything is deselected again afterwards.
    ''' </summary>
    Friend Sub FlipSquareLine()

        Dim lELast As Long = -1
        Dim bBoolRtn As Boolean = False
        Dim dRotation As Double = DEG2RAD(180)

        ' Clearing the selection first makes the Last entity the only one that RotateSelectedBP
        ' moves.
        bBoolRtn = modPEGlobals.gActiveCAD.DeSelectAll()

        bBoolRtn = modPEGlobals.gActiveCAD.Last(lELast)
        modPEGlobals.gActiveCAD.SetSelected(lELast, True)

        If modPEGlobals.gActiveCAD.IsAnythingSelected() Then
            RotateSelectedBP(gdpP0, dRotation)
        End If

        bBoolRtn = modPEGlobals.gActiveCAD.DeSelectAll()
        modPEGlobals.gActiveCAD.RedrawTool()

    End Sub

    ''' <summary>
    ''' Draws a line of the typed length that starts at gdpP0 and is built from the reference entity
    ''' glEHandle0. It then deselects everything and puts the default length back in the text box.
    ''' Errors here go to GeneralErrorNoDialog, so no error box appears.
    ''' </summary>
    Friend Sub SquareLineEvent(ByVal iRotateDirection As Integer)

        Dim dLength As Double = 0
        Dim i270Deg As Double = 0
        Dim bBoolRtn As Boolean = False

        Try

            iRotateDirection = 0

            If frmDocker.txtSQ.Text = "" Then
                sMsg = My.Resources.str1303 'Please enter a Square Line Length
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            'Offset 270 Direction in radians
            i270Deg = DEG2RAD(90)
            'Convert Entry from Product Units to Inches
            dLength = frmDocker.txtSQ.Text / udtGlobal.dUnits
            'Get End Point
            GetPointBP(glEHandle0, 1, gdpP1)
            'check for 0 length
            If gdpP1.X = gdpP0.X And gdpP1.Y = gdpP0.Y Then GetPointBP(glEHandle0, 0, gdpP1)
            ' gdpP1 is the end point of glEHandle0, or its start point when the end coincides with
            ' gdpP0, so Locate always gets a second point away from P0. Locate and then LinePt
            ' fill gdpP2. LinePt receives the value in i270Deg, which is DEG2RAD(90) despite its
            ' name.
            Locate(gdpP0, gdpP1, dLength, gdpP2)
            LinePt(gdpP0, gdpP2, dLength, i270Deg, gdpP2)
            'Add Line
            AddLineBP(gdpP0, gdpP2)
            ' The prompt is cleared before the deselect and the text reset below.
            frmMain.lblCmd.Text = "" 'after done
            'Deselect all items - so object isn't moved
            bBoolRtn = modPEGlobals.gActiveCAD.DeSelectAll()
            ' This restores the default of a quarter inch. With inches the text is 0.25. With
            ' metric it is 0.25 scaled by dUnits, e.g. 6.35 if dUnits were 25.4.
            Select Case udtGlobal.iUnits
                Case 0 'inches
                    frmDocker.txtSQ.Text = CStr(0.25)
                Case 1 'metric
                    frmDocker.txtSQ.Text = (0.25 * udtGlobal.dUnits).ToString
            End Select

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    '<Summary>
    'Properties Event
    '<Remarks>
    'Date - 02/23/2006
    '<Revisions>
    '</Summary>
    Friend Sub PropertiesEvent()

        Try

            ' The docker colour is copied into the shared Obj first, so UpdateSettings (when
            ' defaults are ticked) and the calls below use it.
            modPEStructures.Obj.Color = frmDocker.cboColorEdit.Color

            If frmDocker.chkPRDefaults.Checked Then UpdateSettings()
            'Set the color and width in case it wasn't done in the docker
            modPEGlobals.gActiveCAD.SetColor(-1, Obj.Color)
            ' These calls pass -1 instead of an entity handle. Width and style come from the
            ' shared Obj; only its colour is read from the docker in this routine.
            modPEGlobals.gActiveCAD.SetLineWidth(-1, Obj.Width)
            modPEGlobals.gActiveCAD.SetLineType(-1, Obj.Style)
            'Set the color and width propert on the sbar as well
            frmMain.sbColorEdit.EditValue = Obj.Color
            ' The width box is offset by one from Obj.Width; for example, a width of 1 is shown as
            ' edit value 0.
            frmMain.sbcboWidth.EditValue = Obj.Width - 1
            'Close docker
            frmDocker.Dispose()
            ' The docker is disposed here rather than closed through CloseDocker, and then the
            ' user tool is cleared.
            modPEGlobals.glCurrUserTool = 0

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Creates a symbol named from txtSymCreate with its insertion at gdpP0 and always marks it as
    ''' explodable, unlike SaveSymbolEvent, which follows the checkbox. The return value of
    ''' SymbolCreate is not checked before the redraw.
    ''' </summary>
    Friend Sub SymCreateEvent()

        Dim sName As String = ""
        Dim bRtn As Boolean = False

        sName = frmDocker.txtSymCreate.Text
        bRtn = modPEGlobals.gActiveCAD.SymbolCreate(sName, gdpP0.X, gdpP0.Y) 'create tool, set explode option, redraw
        Call modPEGlobals.gActiveCAD.SetDoNotExplodeDef(sName, False)
        modPEGlobals.gActiveCAD.RedrawTool()
        CloseDocker()

    End Sub

    ''' <summary>
    ''' Direction 1 shrinks and direction 2 enlarges by the percentages in txtSZ0 (X) and txtSZ1
    ''' (Y). The selection is scaled about the centre of its first entity.
    ''' </summary>
    Friend Sub ScaleEvent(ByVal iScaleDirection As Integer)

        Dim udtPScale As Point2d
        Dim lEHandle1 As Long = -1
        Dim lEKind As Long = -1
        Dim bBoolRtn As Boolean = False

        Try

            Select Case iScaleDirection
                Case 1
                    ' Worked example: 10 in txtSZ0 gives an X factor of (100 - 10) / 100 = 0.9 for
                    ' direction 1 and (100 + 10) / 100 = 1.1 for direction 2. Y uses its own box
                    ' in the same way.
                    udtPScale.X = (100 - frmDocker.txtSZ0.Text) / 100
                    udtPScale.Y = (100 - frmDocker.txtSZ1.Text) / 100
                Case 2
                    udtPScale.X = (100 + frmDocker.txtSZ0.Text) / 100
                    udtPScale.Y = (100 + frmDocker.txtSZ1.Text) / 100
            End Select

            If modPEGlobals.gActiveCAD.IsAnythingSelected Then
                'Get First Entity
                bBoolRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
                lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                'Get Center Point  
                bBoolRtn = modPEGlobals.gActiveCAD.ComputeCenter(lEHandle1, gdpP0.X, gdpP0.Y)
                ' ComputeCenter wrote the first selected entity's centre into the shared gdpP0,
                ' replacing what other tools left there. The whole selection is then scaled about
                ' that one point.
                ScaleSelectedBP(gdpP0, udtPScale)
                Call modPEGlobals.gActiveCAD.RedrawTool()
            End If

            ' The docker is closed even when nothing was selected and nothing was scaled.
            CloseDocker()
            frmMain.lblCmd.Text = "" 'after done

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Leaves docker selection mode and goes back to the tool that was active before,
    ''' glPrevUserTool. Three tools reopen the docker with their own prompt; any other tool is run
    ''' again through ProcessCommands.
    ''' </summary>
    Friend Sub SelectionEvent()

        'No longer in selection mode
        modPEGlobals.gbDockerSelect = False
        'Hide Docker
        frmDocker.Hide()
        'Reset current tool
        modPEGlobals.glCurrUserTool = modPEGlobals.glPrevUserTool

        ' The Select tests the tool restored from glPrevUserTool, so the restore above must come
        ' first.
        Select Case modPEGlobals.glCurrUserTool
            Case 2053 'Sewline

                frmMain.lblCmd.Text = My.Resources.str405 'Select King Pin.  (<Esc> when done)
                'Open sew line docker
                CADMouseEvents.ShowDocker()

            Case 2223 'Montage

                frmMain.lblCmd.Text = My.Resources.str1252 'Select Lines for Montage.  (<Esc> when done)
                CADMouseEvents.ShowDocker()

            Case 2226 'Topstitch
                frmMain.lblCmd.Text = My.Resources.str1243 'Snap A Grid-Select Start Point for Topstitch.  (<Esc> when done)
                CADMouseEvents.ShowDocker()

            Case Else 'Repeat Command
                modPECommands.ProcessCommands()

        End Select

    End Sub

    ''' <summary>
    ''' Requires a measurement and a slash direction (-1 means none chosen). It converts the
    ''' measurement by dUnits and passes both to SlashMove, then closes the docker.
    ''' </summary>
    Friend Sub SlashSpreadEvent(ByVal iSlashDirection As Integer)

        Dim dMeasure As Double = 0

        Try

            ' The checks run in order, text then direction, so only the first missing item is
            ' reported.
            If frmDocker.txtSS.Text = "" Then
                sMsg = My.Resources.str1253
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            ElseIf iSlashDirection = -1 Then
                'Please select Slash Direction.
                sMsg = My.Resources.str1254
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            Else
                dMeasure = frmDocker.txtSS.Text / udtGlobal.dUnits
                'Call Spread Tool
                modPEDesignTools.SlashMove(dMeasure, iSlashDirection)
                'Close Docker
                CloseDocker()
                'Clear text from the command line
                frmMain.lblCmd.Text = "" 'after done
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same checks and conversion as SlashSpreadEvent, but the values go to SlashPivot and the
    ''' messages come from different resources.
    ''' </summary>
    Friend Sub SlashPivotEvent(ByVal iSlashDirection As Integer)

        Dim dMeasure As Double = 0

        Try

            If frmDocker.txtSV.Text = "" Then
                'Please enter measurement amount.
                sMsg = My.Resources.str1244
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            ElseIf iSlashDirection = -1 Then
                'Please select Slash Direction.
                sMsg = My.Resources.str1245
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            Else
                dMeasure = frmDocker.txtSV.Text / udtGlobal.dUnits
                'Call Slash Pivot Tool
                modPEDesignTools.SlashPivot(dMeasure, iSlashDirection)
                'Close Docker
                CloseDocker()
                'Clear text from the command line
                frmMain.lblCmd.Text = "" 'after done
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each filled-in docker field sets a flag and stores its value in the shared udtText. Then
    ''' only selected text entities (kind 7) receive the flagged values. Each of them is also moved
    ''' to lyText, whether or not any flag was set.
    ''' </summary>
    Friend Sub TextChangeEvent()

        Dim bBoolRtn As Boolean = False
        Dim lEHandle1 As Long = -1
        Dim lEKind As Long = -1
        Dim bColor As Boolean = False
        Dim bHeight As Boolean = False
        Dim bFont As Boolean = False
        Dim bAngle As Boolean = False

        Try
            'change properties
            If frmDocker.cboTEColorEdit.Color <> Color.White Then
                modPEStructures.udtText.TextColor = frmDocker.cboTEColorEdit.Color
                bColor = True
            End If
            If frmDocker.cboTEChangeFont.Text <> "" Then
                modPEStructures.udtText.FontName = Trim(frmDocker.cboTEChangeFont.Text)
                bFont = True
            End If
            If frmDocker.cboTEChangeHeight.Text <> "" Then
                ' For example, a height of 5 with dUnits at 25.4 is stored as about 0.197.
                modPEStructures.udtText.TextHeight = (frmDocker.cboTEChangeHeight.Text / udtGlobal.dUnits)
                bHeight = True
            End If
            If frmDocker.txtTEChangeRotation.Text <> "" Then
                modPEStructures.udtText.TextAngle = frmDocker.txtTEChangeRotation.Text  ' double
                ' The angle is typed in degrees and stored in radians; for example, 90 becomes
                ' about 1.5708.
                modPEStructures.udtText.TextAngle = modPEGlobals.gActiveCAD.ToRadians(modPEStructures.udtText.TextAngle)
                bAngle = True
            End If
            'iterate through selected entities
            bBoolRtn = modPEGlobals.gActiveCAD.First(lEHandle1)
            ' As elsewhere, FirstSelected replaces the handle from First and starts the walk.
            bBoolRtn = modPEGlobals.gActiveCAD.FirstSelected(lEHandle1)
            Do Until bBoolRtn = False
                lEKind = modPEGlobals.gActiveCAD.GetKind(lEHandle1)
                ' Non-text entities in the selection are left untouched and stay selected.
                If lEKind = 7 Then 'text
                    If bFont Then modPEGlobals.gActiveCAD.SetTextFont(lEHandle1, modPEStructures.udtText.FontName)
                    If bHeight Then modPEGlobals.gActiveCAD.SetTextHeight(lEHandle1, modPEStructures.udtText.TextHeight)
                    If bAngle Then modPEGlobals.gActiveCAD.SetTextAngle(lEHandle1, modPEStructures.udtText.TextAngle)
                    If bColor Then modPEGlobals.gActiveCAD.SetColor(lEHandle1, modPEStructures.udtText.TextColor)
                    modPEGlobals.gActiveCAD.SetLayer(lEHandle1, lyText)
                End If
                bBoolRtn = modPEGlobals.gActiveCAD.NextSelected(lEHandle1)
            Loop
            'reset tool and close docker
            modPEGlobals.glToolID = 0
            ' Both the CAD tool id and the user tool are cleared before the docker closes.
            modPEGlobals.glCurrUserTool = 0
            CloseDocker()
            'clear command line
            frmMain.lblCmd.Text = "" 'after done


        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the chosen symbol file, sets user tool 2182 with a zeroed click count, and starts
    ''' UserTool so the user picks the insertion point with the mouse. The number of copies and the
    ''' offset are only checked here; they are not passed on in this routine.
    ''' </summary>
    Friend Sub SymbolPlaceEvent()

        Dim sFileName As String = ""
        Dim bRtn As Boolean = False

        Try
            ' CShort converts the copy count, so an empty or non-numeric box raises an error that
            ' the Catch handles. The offset is required only when more than one copy is asked for.
            If CShort(frmDocker.txtYPCopies.Text) > 1 Then
                If frmDocker.txtYPOffset.Text = "" Then
                    sMsg = My.Resources.str902 'Please enter the offset distance.
                    iResponse = modPEUtilities.CustomBox(sMsg, 1)
                    frmDocker.txtYPOffset.Focus()
                    Exit Sub
                End If
            End If

            ' The file is looked up under the application directory's Symbols folder, while
            ' SaveSymbolEvent writes under gsSystemPath. The two refer to the same file only when
            ' those folders are the same.
            sFileName = frmDocker.cboYP.Text
            'Load Symbol
            bRtn = modPEGlobals.gActiveCAD.LoadDXFDefs(My.Application.Info.DirectoryPath & "\Symbols\" & sFileName & ".sym")
            'Draw Symbol 
            modPEGlobals.glCurrUserTool = 2182
            'Reset Clickcount
            modPEGlobals.glClickCount = 0
            ' glCurrUserTool and glClickCount are set before UserTool starts, so the user tool
            ' begins as tool 2182 with a click count of zero.
            modPEGlobals.gActiveCAD.UserTool(1)
            'Updates the last tool
            modPEGlobals.glToolID = modPEGlobals.gActiveCAD.GetCurrentToolId
            frmMain.lblCmd.Text = My.Resources.str1700 'Symbol Place -> Enter insertion point (Or <TAB> for dynamic input.)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validates the notch type, depth, width (except for slits) and distance, converting each
    ''' length by dUnits. It works out where to measure from the number of sorted entities, clears
    ''' the selection and draws the chosen notch type through modPENotchTools. The docker stays open
    ''' with its Apply button disabled.
    ''' </summary>
    Friend Sub NotchesEvent(ByVal iNTType As Integer)

        'Purpose:
        'Apply Notches

        Dim dNTDepth As Double = 0
        Dim dNTWidth As Double = 0
        Dim dDistance As Double = 0
        Dim bRtn As Boolean = False
        Dim iNoPts As Integer = 0
        Dim udtP0 As Point2d

        Try

            ' -1 means no notch type has been chosen yet.
            If iNTType = -1 Then
                sMsg = "Please select the notch type."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            'Check For Notch Depth Data Entry
            If frmDocker.txtNTDepth.Text = "" Then
                sMsg = "Please enter a notch depth."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            'Set Up Measurements
            dNTDepth = frmDocker.txtNTDepth.Text / udtGlobal.dUnits
            'Check For Notch Width Data Entry
            If iNTType = 0 Then
                'Slit Notch No Width Required
            Else
                ' Every type except slit (0) needs a width. For a slit, dNTWidth stays 0 and is
                ' not passed to DrawSlitNotch.
                If frmDocker.txtNTWidth.Text = "" Then
                    sMsg = "Please enter a notch width."
                    iResponse = modPEUtilities.CustomBox(sMsg, 1)
                    Exit Sub
                End If
                'Set Up Measurements
                dNTWidth = frmDocker.txtNTWidth.Text / udtGlobal.dUnits
            End If

            'Check For Notch Distance Data Entry
            If frmDocker.txtNTDist.Text = "" Then
                sMsg = "Please enter the distance."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            End If
            'Set up Measurements
            dDistance = frmDocker.txtNTDist.Text / udtGlobal.dUnits
            'Check If Multiple Objects Are Selected
            iNoPts = GetSortedEntityCounter()

            ' The count decides how the position is found. With one entity, LocatePt measures
            ' along glEHandle0 from gdpP0. With more than one, LocatePointOnMultipleObjects runs
            ' and dDistance is then replaced by gdNTDist, read right after that call. With zero,
            ' udtP0 is left unset and dDistance stays as converted.
            Select Case iNoPts
                Case 1
                    LocatePt(modPEGlobals.glEHandle0, modPEGlobals.gdpP0, dDistance, udtP0)
                Case Is > 1
                    modPELocateTools.LocatePointOnMultipleObjects(iNoPts, dDistance, udtP0)
                    dDistance = modPEGlobals.gdNTDist
            End Select

            ' The selection is cleared before any notch is drawn.
            bRtn = modPEGlobals.gActiveCAD.DeSelectAll()

            ' A type outside 0 to 4 matches no case, so nothing is drawn, but the redraw and the
            ' Apply-button change below still happen.
            Select Case iNTType
                Case 0 'Slit
                    modPENotchTools.DrawSlitNotch(dNTDepth, dDistance)
                Case 1 'T
                    modPENotchTools.DrawTNotch(dNTDepth, dNTWidth, dDistance)
                Case 2 'U
                    modPENotchTools.DrawUNotch(dNTDepth, dNTWidth, dDistance)
                Case 3 'V
                    modPENotchTools.DrawVNotch(dNTDepth, dNTWidth, dDistance)
                Case 4 'Castle
                    modPENotchTools.DrawCastleNotch(dNTDepth, dNTWidth, dDistance)
            End Select

            modPEGlobals.gActiveCAD.RedrawTool()

            'Disable Notch Apply Button
            frmDocker.cmdNTApply.Enabled = False
            'Clear Command Line
            frmMain.lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Purges erased entities, then runs AlignSelectedBP with points saved by the earlier
    ''' alignment. The choice of points depends on which alignment tool was used last. Afterwards
    ''' the un-align flag is cleared and the docker closed.
    ''' </summary>
    Friend Sub UnAlignEvent()

        'Purpose:
        'This subroutine un-aligns a .sym file (AUTO-REFERENCE PT)

        Try

            modPEGlobals.gActiveCAD.PurgeErased()

            ' For tools 2002 and 2003 the first point handed to AlignSelectedBP is gdpAlignPt0;
            ' for every other tool it is gdpAlignPt2. The other three arguments are the same in
            ' both cases.
            Select Case modPEGlobals.glPrevAlignTool
                Case 2002, 2003 'Alignment Auto-Reference Pts to Locate Point
                    modPEFunctionCalls.AlignSelectedBP(modPEGlobals.gdpAlignPt0, modPEGlobals.gdpAlignPt3, modPEGlobals.gdpAlignPt0, modPEGlobals.gdpAlignPt1)

                Case Else 'Alignment Auto-Reference Pts to (First Click) - (Second Click) Segment of Entity
                    modPEFunctionCalls.AlignSelectedBP(modPEGlobals.gdpAlignPt2, modPEGlobals.gdpAlignPt3, modPEGlobals.gdpAlignPt0, modPEGlobals.gdpAlignPt1)

            End Select

            ' Clearing gbUnAlignSelected marks the un-align as done.
            modPEGlobals.gbUnAlignSelected = False
            CloseDocker()
            frmMain.lblCmd.Text = ""

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Walks every selected entity without checking its kind, enters the definition named by
    ''' GetSymbolName and sets every entity there to lCHWidth. There is no -1 skip, unlike
    ''' ChangeSymbolProperties.
    ''' </summary>
    Friend Sub ChangeSymbolWidth(ByVal lCHWidth As Integer)

        Dim lEHandle1 As Long = -1
        Dim bBoolRtn As Boolean = False
        Dim sSymName As String = ""
        Dim bBoolRtnEnt As Boolean = False
        Dim bBoolRtnEnt2 As Boolean = False
        Dim lEHandle2 As Long = -1

        Try

            bBoolRtnEnt = modPEGlobals.gActiveCAD.FirstSelected(lEHandle2)
            Do Until bBoolRtnEnt = False
                'for every symbol selected modify entities
                sSymName = modPEGlobals.gActiveCAD.GetSymbolName(lEHandle2)
                'enter symbol definition
                bBoolRtn = modPEGlobals.gActiveCAD.SetDefSection(sSymName)
                ' The result of SetDefSection is not checked before First, so the inner walk runs
                ' over whatever section is current.
                bBoolRtnEnt2 = modPEGlobals.gActiveCAD.First(lEHandle1)
                Do Until bBoolRtnEnt2 = False
                    modPEGlobals.gActiveCAD.SetLineWidth(lEHandle1, lCHWidth)
                    bBoolRtnEnt2 = modPEGlobals.gActiveCAD.Next(lEHandle1)
                Loop
                ' Returning to the entity section before NextSelected keeps the outer walk on the
                ' drawing's selection.
                bBoolRtn = modPEGlobals.gActiveCAD.SetEntitySection()
                bBoolRtnEnt = modPEGlobals.gActiveCAD.NextSelected(lEHandle2)
            Loop

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Requires a measurement and a fold direction (-1 means none chosen). It converts the
    ''' measurement by dUnits and passes both to CreateFoldOut, then closes the docker and clears
    ''' the prompt.
    ''' </summary>
    Friend Sub FoldOutEvent(ByVal iFoldDirection As Integer)

        'Purpose:
        'Fold Out Selected Entities
        Dim dDistance As Double = 0

        Try

            If frmDocker.txtFD.Text = "" Then
                'Please enter the measurement.
                sMsg = My.Resources.str454
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtFD.Focus()
                Exit Sub
            ElseIf iFoldDirection = -1 Then
                'Please select fold out direction
                sMsg = "Please select fold out direction"
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                Exit Sub
            Else
                dDistance = frmDocker.txtFD.Text / udtGlobal.dUnits
                modPEDesignTools.CreateFoldOut(dDistance, iFoldDirection)
                'Close Docker
                CloseDocker()
                'Clear text from the command line
                frmMain.lblCmd.Text = "" 'after done
            End If

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Converts the typed radius by dUnits, sets it as the fillet radius and then starts
    ''' FilletTool, whose id is stored in glToolID. The tool waits for the user to pick entities,
    ''' and the docker stays open.
    ''' </summary>
    Friend Sub RoundingEvent()

        Dim dNRadius As Double = 0

        Try

            If frmDocker.txtRN.Text = "" Then
                'Please Enter Rounding Radius.
                sMsg = My.Resources.str1124
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtRN.Focus()
                Exit Sub
            End If

            ' For example, a radius of 6.35 with dUnits at 25.4 becomes 0.25.
            dNRadius = frmDocker.txtRN.Text / udtGlobal.dUnits

            modPEGlobals.gActiveCAD.SetFilletRadius(dNRadius)
            modPEGlobals.gActiveCAD.FilletTool()
            modPEGlobals.glToolID = modPEGlobals.gActiveCAD.GetCurrentToolId()
            frmMain.lblCmd.Text = My.Resources.str1121 'Notch - Select first entity.

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Requires a measurement and a text height. The height is converted by dUnits and stored in
    ''' the shared udtText. The measurement becomes the dimension's override string exactly as
    ''' typed, with no conversion. Both CAD calls pass -1 instead of an entity handle, and the
    ''' docker stays open.
    ''' </summary>
    Friend Sub SpecEvent()

        Dim sDimMeasurement As String = ""

        Try

            If frmDocker.txtSK.Text = "" Then
                sMsg = "Please enter measurement."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtSK.Focus()
                Exit Sub
            End If

            If frmDocker.txtSKTextHeight.Text = "" Then
                sMsg = "Please enter text height."
                iResponse = modPEUtilities.CustomBox(sMsg, 1)
                frmDocker.txtSKTextHeight.Focus()
                Exit Sub
            End If

            ' sDimMeasurement keeps the raw text, so any unit suffix or spaces the user typed
            ' appear in the dimension as they are.
            sDimMeasurement = frmDocker.txtSK.Text
            'get text height
            modPEStructures.udtText.DimTextHeight = frmDocker.txtSKTextHeight.Text / udtGlobal.dUnits
            'set dim measurement to new value
            modPEGlobals.gActiveCAD.SetDimTextHeight(-1, modPEStructures.udtText.DimTextHeight)
            modPEGlobals.gActiveCAD.SetDimOverwriteString(-1, sDimMeasurement)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name()
            GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
