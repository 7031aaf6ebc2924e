' Event handlers for a docked tool panel that read option controls into form-level fields and pass
' them to routines acting on the active drawing in gActiveCAD. Option buttons and combos store
' their choice (a Tag value, a flag or a SelFilter or Obj member), and the region's Apply button
' later hands those stored values to an event routine, so the option must be set before Apply is
' clicked, and it keeps its value between clicks. Most option handlers do nothing while bIsLoading
' is true, so filling the controls does not overwrite the stored choices. The Object Manager and
' Set Filter regions turn list indexes into Layer and ObjectType values and drive layer display,
' the selection filter and select-all on the CAD engine.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports PEServices70
Imports CADEngine70

Partial Public Class frmDocker
	Inherits DevExpress.XtraEditors.XtraForm
#Region "Symbols"
    ''' <summary>
    ''' Picking a symbol first enables the placement controls every symbol uses, then the Select
    ''' Case on the displayed name decides which of length, diameter, copies, offset and direction
    ''' can be used and which box gets focus. For example, "Circle" enables diameter, disables
    ''' length and focuses txtYPDiam, while "Place on Fold" enables length but disables copies and
    ''' offset because only one item is placed. Nothing runs while bIsLoading is true.
    ''' </summary>
    Private Sub cboYP_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboYP.SelectedIndexChanged
        If Not bIsLoading Then
            txtYP0.Enabled = True
            txtYP1.Enabled = True
            cmdYPApply.Enabled = True
            cmdYPAlign.Enabled = True
            cmdYPFlip0.Enabled = True
            cmdYPFlip1.Enabled = True
            cmdYPRotate.Enabled = True
            cmdYPScale.Enabled = True
            cmdYPTilt0.Enabled = True
            cmdYPTilt1.Enabled = True

            With gActiveCAD
                Select Case cboYP.Text
                    Case "Vertical Buttonhole"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = True
                        txtYPOffset.Enabled = True
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()

                    Case "Horizontal Buttonhole"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = True
                        txtYPOffset.Enabled = True
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()

                    ' Both the plural and singular names are matched, so either spelling in the
                    ' list gets the diameter-based layout.
                    Case "Circles", "Circle"
                        txtYPLength.Enabled = False
                        txtYPDiam.Enabled = True
                        txtYPCopies.Enabled = True
                        txtYPOffset.Enabled = True
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPDiam.Select()

                    Case "Drill Holes", "Drill Hole"
                        txtYPLength.Enabled = False
                        txtYPDiam.Enabled = True
                        txtYPCopies.Enabled = True
                        txtYPOffset.Enabled = True
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPDiam.Select()

                    Case "Place on Fold"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = False
                        txtYPOffset.Enabled = False
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()

                    Case "Grade Ref Line"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = False
                        txtYPOffset.Enabled = False
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()

                    Case "Grainline", "One-way Grain", "Two-way Grain"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = False
                        txtYPOffset.Enabled = False
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()


                    Case "Plaid Ref Line"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = False
                        txtYPOffset.Enabled = False
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()

                    Case "Stripe Ref Line"
                        txtYPLength.Enabled = True
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = False
                        txtYPOffset.Enabled = False
                        optYPDirection0.Enabled = True
                        optYPDirection1.Enabled = True
                        txtYPLength.Select()
                    ' Any other name disables both direction buttons, which also switches off
                    ' cmdYPApply's direction check, so these symbols can be applied with
                    ' iSymPlaceDirection still at -1.
                    Case Else
                        txtYPLength.Enabled = False
                        txtYPDiam.Enabled = False
                        txtYPCopies.Enabled = True
                        txtYPOffset.Enabled = True
                        optYPDirection0.Enabled = False
                        optYPDirection1.Enabled = False
                End Select
            End With
        End If
    End Sub
    ''' <summary>
    ''' The clicked button's Tag becomes the placement direction, assigned late-bound under Option
    ''' Strict Off; cmdYPApply treats -1 as no direction chosen.
    ''' </summary>
    Private Sub optYPDirectionButtons(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optYPDirection1.Click, optYPDirection0.Click
        If Not bIsLoading Then srcChkEdit = CType(eventSender, CheckEdit) : If Not srcChkEdit Is Nothing Then iSymPlaceDirection = srcChkEdit.Tag
    End Sub
    ''' <summary>
    ''' Validates the copies, offset and direction inputs and then starts the symbol drawing tool.
    ''' Any exception, including a failed number conversion, is passed to GeneralError.
    ''' </summary>
    Private Sub cmdYPApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPApply.Click
        Try
            Dim aName As String
            Dim bResponse As Boolean

            ' CInt on the copies text throws for empty or non-numeric text, which goes to the
            ' Catch. Only more than one copy needs an offset: copies "3" with an empty offset
            ' shows message str902, moves focus to the offset box and stops, while copies "1"
            ' skips the check.
            If CInt(txtYPCopies.Text) > 1 Then
                If txtYPOffset.Text = "" Then
                    sMsg = My.Resources.str902
                    iResponse = CustomBox(sMsg, 1)
                    txtYPOffset.Select()
                    Exit Sub
                End If
            End If

            ' A direction is required only when both direction buttons are enabled, which depends
            ' on the symbol chosen in cboYP, and only while iSymPlaceDirection is still -1.
            If optYPDirection0.Enabled = True And optYPDirection1.Enabled = True And iSymPlaceDirection = -1 Then
                sMsg = "Please select vertical or horizontal direction for the symbol placement."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            aName = cboYP.Text
            With gActiveCAD
                ' The symbol file path is the system path, the Symbols folder, the combo text and
                ' ".sym", the same path cmdYPDelete removes. The returned flag is stored in
                ' bResponse, and the steps below run whatever it holds.
                bResponse = gActiveCAD.LoadDXFDefs(gsSystemPath & "\Symbols\" & aName & ".sym")
                ' glClickCount is reset to 0 before UserTool starts, so the clicks that follow are
                ' counted from zero for the symbol tool, and glToolID is then read back from the
                ' engine so it matches the tool now running.
                glCurrUserTool = ToolID.DrawSymbol
                glClickCount = 0
                .UserTool(1)
                glToolID = .GetCurrentToolId

                ' The main form's command label is updated to prompt for the next action.
                frmMain.lblCmd.Text = My.Resources.str1700

            End With
        Catch myException As Exception
            Dim myMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(myMethod, myException)
        End Try
    End Sub
    ''' <summary>
    ''' The flip, rotate and tilt buttons pass straight to shared routines that act on the symbols;
    ''' they read no values from this panel.
    ''' </summary>
    Private Sub cmdYPFlip0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPFlip0.Click
        Call FlipHorizontal()
    End Sub
    Private Sub cmdYPFlip1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPFlip1.Click
        Call FlipVertical()
    End Sub
    Private Sub cmdYPRotate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPRotate.Click
        Call RotateSymbols()
    End Sub
    ''' <summary>
    ''' The two tilt buttons call the same routine, told apart only by the 0 or 1 argument.
    ''' </summary>
    Private Sub cmdYPTilt0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPTilt0.Click
        Call TiltSymbols(0)
    End Sub
    Private Sub cmdYPTilt1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPTilt1.Click
        Call TiltSymbols(1)
    End Sub
    ''' <summary>
    ''' Deletes the selected symbol's file from disk after confirmation and then reloads the symbol
    ''' list.
    ''' </summary>
    Private Sub cmdYPDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPDelete.Click
        Dim sPath As String

        ' The path is built the same way cmdYPApply builds the file it loads, so the file removed
        ' is the one the combo name points to.
        sPath = gsSystemPath & "\Symbols\" & cboYP.Text & ".sym"
        sMsg = "This command cannot be undone.  Delete the symbol " & cboYP.Text & "?"
        iResponse = CustomBox(sMsg, 2)
        ' Only a reply of 2 from the two-button box goes ahead; any other reply leaves the file in
        ' place.
        If iResponse = 2 Then
            Try
                ' If Kill throws, for example because the file is missing, LoadSymbols is skipped
                ' and the error goes to GeneralError.
                Kill(sPath)
                Call LoadSymbols()
            Catch myException As Exception
                Dim myMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                GeneralError(myMethod, myException)
            End Try
        End If
    End Sub
    Private Sub cmdYPAlign_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPAlign.Click
        Call AlignSymbols()
    End Sub
    ''' <summary>
    ''' iScaleDirection comes from the last optYPScale click; if neither option has been clicked it
    ''' still holds its earlier value.
    ''' </summary>
    Private Sub cmdYPScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPScale.Click
        Call ScaleSymbols(iScaleDirection)
    End Sub
    Private Sub chkYP_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkYP.CheckedChanged
        ' bScaleProportional controls whether the two size boxes mirror each other in the
        ' TextChanged handlers below.
        If Not bIsLoading Then bScaleProportional = chkYP.Checked
    End Sub
    ''' <summary>
    ''' This handler has no bIsLoading check, so a click while loading still changes
    ''' iScaleDirection.
    ''' </summary>
    Private Sub optYPScale_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optYPScale1.Click, optYPScale2.Click
        srcChkEdit = CType(eventSender, CheckEdit) : If Not srcChkEdit Is Nothing Then iScaleDirection = srcChkEdit.Tag
    End Sub
    ''' <summary>
    ''' The up and down buttons parse the box with CDbl, add or subtract 1 and write the result
    ''' back, so "2.5" becomes "3.5". Non-numeric text throws here, since these handlers have no
    ''' Try. Writing the text raises TextChanged, which may copy the value to the other box.
    ''' </summary>
    Private Sub cmdYPUP0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPUp0.Click
        l = CDbl(txtYP0.Text) + 1
        txtYP0.Text = CStr(l)
    End Sub
    Private Sub cmdYPDown0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPDown0.Click
        m = CDbl(txtYP0.Text) - 1
        txtYP0.Text = CStr(m)
    End Sub
    Private Sub cmdYPUp1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPUp1.Click
        p = CDbl(txtYP1.Text) + 1
        txtYP1.Text = CStr(p)
    End Sub
    Private Sub cmdYPDown1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdYPDown1.Click
        q = CDbl(txtYP1.Text) - 1
        txtYP1.Text = CStr(q)
    End Sub
    ''' <summary>
    ''' When scaling is proportional, typing 150 in either box copies 150 into the other, so both
    ''' axes always hold the same value.
    ''' </summary>
    Private Sub txtYP0_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtYP0.TextChanged
        If Not bIsLoading Then If bScaleProportional Then txtYP1.Text = txtYP0.Text
    End Sub
    Private Sub txtYP1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtYP1.TextChanged
        If Not bIsLoading Then If bScaleProportional Then txtYP0.Text = txtYP1.Text
    End Sub
#End Region
#Region "Square Line"
    ''' <summary>
    ''' Despite its name this handles Click on the rotate-units direction buttons. iRotateDirection
    ''' is also what cmdSQApply passes to SquareLineEvent, so Square Line and Rotate Units share one
    ''' stored direction. Only cmdRUApply is enabled here.
    ''' </summary>
    Private Sub optRUDirection0_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optRUDirection0.Click, optRUDirection1.Click
        If Not bIsLoading Then
            srcChkEdit = CType(eventSender, CheckEdit)
            If Not srcChkEdit Is Nothing Then
                iRotateDirection = srcChkEdit.Tag
            End If
            cmdRUApply.Enabled = True
        End If
    End Sub
    Private Sub btnSQFlip_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnSQFlip.Click
        Call FlipSquareLine()
    End Sub
    ''' <summary>
    ''' Uses the direction set by the rotate-units buttons, since the Square Line region has no
    ''' direction buttons of its own.
    ''' </summary>
    Private Sub cmdSQApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSQApply.Click
        Call SquareLineEvent(iRotateDirection)
    End Sub
#End Region
#Region "Rotate Units"
    Private Sub cmdRUApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRUApply.Click
        Call RotateByUnitsEvent(iRotateDirection)
    End Sub
#End Region
#Region "Symmetry"
    Private Sub cmdSymCreate_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSymCreate.Click
        Call SymCreateEvent()
    End Sub
#End Region
#Region "Slash Spread"
    ''' <summary>
    ''' All four slash-spread buttons share this handler; these are CheckButtons, not CheckEdits,
    ''' and each Tag is stored in iSlashDirection.
    ''' </summary>
    Private Sub optSSDirection0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optSSDirection3.Click, optSSDirection0.Click, optSSDirection1.Click, optSSDirection2.Click
        If Not bIsLoading Then srcChkBtn = CType(eventSender, CheckButton) : If Not srcChkBtn Is Nothing Then iSlashDirection = srcChkBtn.Tag

    End Sub
    Private Sub cmdSSApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSSApply.Click
        Call SlashSpreadEvent(iSlashDirection)
    End Sub
#End Region
#Region "Object Manager"
    ''' <summary>
    ''' Maps the list index to a layer and turns its display on; index 7 turns on five line layers
    ''' together (die, seam, notch, sew and bond). An index of -1 or above 7 matches no case and
    ''' only redraws.
    ''' </summary>
    Private Sub cmdOMShow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOMShow.Click
        Select Case lstOM.SelectedIndex
            Case 0 : gActiveCAD.SetLayerDisplay(Layer.Notes, True)
            Case 1 : gActiveCAD.SetLayerDisplay(Layer.Pattern, True)
            Case 2 : gActiveCAD.SetLayerDisplay(Layer.FoldedArea, True)
            Case 3 : gActiveCAD.SetLayerDisplay(Layer.Fusible, True)
            Case 4 : gActiveCAD.SetLayerDisplay(Layer.Nibble, True)
            Case 5 : gActiveCAD.SetLayerDisplay(Layer.Placement, True)
            Case 6 : gActiveCAD.SetLayerDisplay(Layer.Special, True)
            Case 7 : gActiveCAD.SetLayerDisplay(Layer.DieLine, True)
                gActiveCAD.SetLayerDisplay(Layer.SeamLine, True)
                gActiveCAD.SetLayerDisplay(Layer.NotchLine, True)
                gActiveCAD.SetLayerDisplay(Layer.SewLine, True)
                gActiveCAD.SetLayerDisplay(Layer.BondLine, True)
        End Select
        gActiveCAD.RedrawTool()
    End Sub
    ''' <summary>
    ''' Show is enabled only after the list is clicked; Hide and Select are left as they are.
    ''' </summary>
    Private Sub lstOM_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstOM.Click
        cmdOMShow.Enabled = True
    End Sub
    ''' <summary>
    ''' Same index-to-layer map as cmdOMShow with display set to False, including the five-layer
    ''' group at index 7, and skipped while loading.
    ''' </summary>
    Private Sub cmdOMHide_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOMHide.Click
        If Not bIsLoading Then
            Select Case lstOM.SelectedIndex
                Case 0 : gActiveCAD.SetLayerDisplay(Layer.Notes, False)
                Case 1 : gActiveCAD.SetLayerDisplay(Layer.Pattern, False)
                Case 2 : gActiveCAD.SetLayerDisplay(Layer.FoldedArea, False)
                Case 3 : gActiveCAD.SetLayerDisplay(Layer.Fusible, False)
                Case 4 : gActiveCAD.SetLayerDisplay(Layer.Nibble, False)
                Case 5 : gActiveCAD.SetLayerDisplay(Layer.Placement, False)
                Case 6 : gActiveCAD.SetLayerDisplay(Layer.Special, False)
                Case 7 : gActiveCAD.SetLayerDisplay(Layer.DieLine, False)
                    gActiveCAD.SetLayerDisplay(Layer.SeamLine, False)
                    gActiveCAD.SetLayerDisplay(Layer.NotchLine, False)
                    gActiveCAD.SetLayerDisplay(Layer.SewLine, False)
                    gActiveCAD.SetLayerDisplay(Layer.BondLine, False)
            End Select
            gActiveCAD.RedrawTool()
        End If
    End Sub
    ''' <summary>
    ''' Selects every object on the chosen layer or layers by setting a filter, selecting all, and
    ''' then removing the filter. For index 7, SetSelectionFilter is called once per line layer, and
    ''' bResponse keeps only the last call's result.
    ''' </summary>
    Private Sub cmdOMSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOMSelect.Click
        If Not bIsLoading Then
            Dim bResponse As Boolean

            Select Case lstOM.SelectedIndex
                Case 0 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.Notes, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 1 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.Pattern, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 2 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.FoldedArea, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 3 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.Fusible, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 4 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.Nibble, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 5 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.Placement, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 6 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.Special, -1, LineStyle.NoChange, PenWidth.NoChange)
                Case 7 : bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.DieLine, -1, LineStyle.NoChange, PenWidth.NoChange)
                    bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.SeamLine, -1, LineStyle.NoChange, PenWidth.NoChange)
                    bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.NotchLine, -1, LineStyle.NoChange, PenWidth.NoChange)
                    bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.SewLine, -1, LineStyle.NoChange, PenWidth.NoChange)
                    bResponse = gActiveCAD.SetSelectionFilter(ObjectType.Any, Layer.BondLine, -1, LineStyle.NoChange, PenWidth.NoChange)
            End Select
            ' The filter must be active during SelectAll to limit the selection. It is cleared and
            ' turned off afterwards, so it affects only this one select-all and not later
            ' selections.
            gActiveCAD.SetSelectionFilterActive(True)
            bResponse = gActiveCAD.SelectAll()
            gActiveCAD.RedrawTool()
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
        End If
    End Sub
#End Region
#Region "Seam Allowance"
    Private Sub chkSL_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkSL.CheckedChanged
        ' bMitreSeam is the flag cmdSLApply passes to SeamAllowanceEvent.
        If Not bIsLoading Then bMitreSeam = chkSL.Checked
    End Sub
    Private Sub cmdSLApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSLApply.Click
        Call SeamAllowanceEvent(bMitreSeam)
    End Sub
#End Region
#Region "Save Symbol"
    Private Sub cmdSYApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSYApply.Click
        Call SaveSymbolEvent()
    End Sub
#End Region
#Region "Rounding"
    Private Sub cmdRNApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRNApply.Click
        Call RoundingEvent()
    End Sub
#End Region
#Region "Mitre Line End"
    Private Sub cmdMTApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdMTApply.Click
        Call MitreEvent()
    End Sub
#End Region
#Region "Radial Copy"
    Private Sub cmdRCApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRCApply.Click
        Call RadialCopyEvent()
    End Sub
#End Region
#Region "Grain Rotation"
#End Region
#Region "Add Spec Conversion"
    Private Sub cmdSKApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSKApply.Click
        Call SpecEvent()
    End Sub
#End Region
#Region "Set Filter"
    ''' <summary>
    ''' Applies the filter built up in SelFilter by the combos, style list and width buttons, then
    ''' selects all matching objects. Unlike the Object Manager, the filter stays active after this
    ''' until cmdSFReset turns it off.
    ''' </summary>
    Private Sub cmdSFApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSFApply.Click
        Dim bResponse As Boolean = False
        bResponse = gActiveCAD.SetSelectionFilter(SelFilter.Kind, SelFilter.Layer, SelFilter.Color, SelFilter.Style, SelFilter.Width)
        gActiveCAD.SetSelectionFilterActive(True)
        gActiveCAD.SelectAll() : gActiveCAD.RedrawTool()
    End Sub
    ''' <summary>
    ''' Maps the object combo index to an ObjectType; an index outside 0 to 7, including -1, leaves
    ''' Kind unchanged. There is no bIsLoading check.
    ''' </summary>
    Private Sub cboSFObject_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSFObject.SelectedIndexChanged
        Select Case cboSFObject.SelectedIndex
            Case 0 : SelFilter.Kind = ObjectType.Anything
            Case 1 : SelFilter.Kind = ObjectType.Text
            Case 2 : SelFilter.Kind = ObjectType.Arc
            Case 3 : SelFilter.Kind = ObjectType.Circle
            Case 4 : SelFilter.Kind = ObjectType.Spline
            Case 5 : SelFilter.Kind = ObjectType.Line
            Case 6 : SelFilter.Kind = ObjectType.Plus
            Case 7 : SelFilter.Kind = ObjectType.Symbol
        End Select
    End Sub
    ''' <summary>
    ''' Maps the layer combo index to a layer. This list orders its layers on its own terms: index 7
    ''' here is SeamLine alone, while lstOM index 7 is the five-layer group.
    ''' </summary>
    Private Sub cboSFType_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSFType.SelectedIndexChanged
        Select Case cboSFType.SelectedIndex
            Case 0 : SelFilter.Layer = Layer.Notes
            Case 1 : SelFilter.Layer = Layer.Pattern
            Case 2 : SelFilter.Layer = Layer.FoldedArea
            Case 3 : SelFilter.Layer = Layer.Fusible
            Case 4 : SelFilter.Layer = Layer.Nibble
            Case 5 : SelFilter.Layer = Layer.Placement
            Case 6 : SelFilter.Layer = Layer.Special
            Case 7 : SelFilter.Layer = Layer.SeamLine
            Case 8 : SelFilter.Layer = Layer.DieLine
            Case 9 : SelFilter.Layer = Layer.SewLine
            Case 10 : SelFilter.Layer = Layer.BondLine
            Case 11 : SelFilter.Layer = Layer.DieLine
        End Select
    End Sub
    ''' <summary>
    ''' Returns every SelFilter member to its no-change or empty value, blanks the two combos, turns
    ''' the filter off, redraws and deselects all. Afterwards a Set Filter Apply with no new choices
    ''' passes only no-change values.
    ''' </summary>
    Private Sub cmdSFReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSFReset.Click
        Dim bResponse As Boolean

        SelFilter.Width = PenWidth.NoChange
        SelFilter.Style = LineStyle.NoChange
        SelFilter.Color = Color.Empty
        SelFilter.Layer = LayerToUse.NoChange
        SelFilter.Kind = ObjectType.Any
        cboSFObject.Text = ""
        cboSFType.Text = ""
        gActiveCAD.SetSelectionFilterActive(False)
        gActiveCAD.RedrawTool()
        bResponse = gActiveCAD.DeSelectAll()
    End Sub
    ''' <summary>
    ''' The list index is used directly as an index into Constants.LineStyleArray, so list position
    ''' n must match array entry n, and an index of -1 would be out of range.
    ''' </summary>
    Private Sub cboSFStyle_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSFStyle.SelectedIndexChanged
        If Not bIsLoading Then
            Dim iStyleListIndex As Integer = Me.cboSFStyle.SelectedIndex
            SelFilter.Style = Constants.LineStyleArray(iStyleListIndex)
        End If
    End Sub
    ''' <summary>
    ''' Width is the button Tag plus 1, so Tag 0 gives width 1 and Tag 4 gives width 5.
    ''' </summary>
    Private Sub SFWidthButtons_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chbtnSFWidth0.CheckedChanged, chbtnSFWidth1.CheckedChanged, chbtnSFWidth2.CheckedChanged, chbtnSFWidth3.CheckedChanged, chbtnSFWidth4.CheckedChanged
        If Not bIsLoading Then
            srcChkBtn = CType(eventSender, CheckButton)
            If Not srcChkBtn Is Nothing Then
                SelFilter.Width = CInt(srcChkBtn.Tag) + 1
            End If
        End If
    End Sub
#End Region
#Region "Fold Out"
    ''' <summary>
    ''' Stores the clicked fold direction from its Tag and enables Apply, so Apply becomes usable
    ''' only after a direction is picked.
    ''' </summary>
    Private Sub optFD(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optFD1.Click, optFD0.Click, optFD2.Click, optFD3.Click
        If Not bIsLoading Then

            srcChkBtn = CType(eventSender, CheckButton)
            cmdFDApply.Enabled = True
            If Not srcChkBtn Is Nothing Then
                iFoldDirection = srcChkBtn.Tag
            End If

        End If
    End Sub
    Private Sub btnFDApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFDApply.Click
        Call FoldOutEvent(iFoldDirection)
    End Sub
#End Region
#Region "Change Properties"
    ''' <summary>
    ''' One handler for all three checkboxes reads all three each time, so each flag and its
    ''' editor's Enabled state stay in step no matter which box changed.
    ''' </summary>
    Private Sub chkCHColor_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkCHColor.CheckedChanged, chkCHStyle.CheckedChanged, chkCHWidth.CheckedChanged
        If Not bIsLoading Then
            bChangeColor = chkCHColor.Checked
            cboCHColorEdit.Enabled = bChangeColor
            bChangeStyle = chkCHStyle.Checked
            cboCHStyle.Enabled = bChangeStyle
            bChangeWidth = chkCHWidth.Checked
            chbtnCHWidth0.Enabled = bChangeWidth
            chbtnCHWidth1.Enabled = bChangeWidth
            chbtnCHWidth2.Enabled = bChangeWidth
            chbtnCHWidth3.Enabled = bChangeWidth
            chbtnCHWidth4.Enabled = bChangeWidth
        End If
    End Sub
    ''' <summary>
    ''' Unlike the filter and selection-properties width buttons, the Tag is stored without adding
    ''' 1, so Tag 2 gives iCHWidth 2 here but width 3 there.
    ''' </summary>
    Private Sub CHWidthButtons(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chbtnCHWidth0.Click, chbtnCHWidth1.Click, chbtnCHWidth2.Click, chbtnCHWidth3.Click, chbtnCHWidth4.Click
        If Not bIsLoading Then
            srcChkBtn = CType(eventSender, CheckButton)
            If Not srcChkBtn Is Nothing Then
                iCHWidth = CInt(srcChkBtn.Tag)
            End If
        End If
    End Sub
    ''' <summary>
    ''' The colour is read from the editor when Apply is clicked, while width and the change flags
    ''' come from fields set earlier by the handlers above.
    ''' </summary>
    Private Sub CHApply(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnCHApply.Click
        Me.iCHColor = Me.cboCHColorEdit.EditValue
        ChangePropertiesEvent(iCHWidth, iCHStyle, iCHLayer, iCHColor, bChangeColor, bChangeWidth, bChangeStyle, bChangeType)
    End Sub
#End Region
#Region "Selection Properties"
    Private Sub btnPRApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPRApply.Click
        Call PropertiesEvent()
    End Sub
    ''' <summary>
    ''' Performs the same action as cmdPRApply by calling PropertiesEvent.
    ''' </summary>
    Private Sub btnPRCameoApply_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs)
        Call PropertiesEvent()
    End Sub
    ''' <summary>
    ''' Writes the chosen width into Obj as Tag plus 1, using the same scale as the filter width
    ''' buttons.
    ''' </summary>
    Private Sub chbtnWidth(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chbtnWidth0.CheckedChanged, chbtnWidth1.CheckedChanged, chbtnWidth2.CheckedChanged, chbtnWidth3.CheckedChanged, chbtnWidth4.CheckedChanged
        If Not bIsLoading Then
            srcChkBtn = CType(eventSender, CheckButton)
            If Not srcChkBtn Is Nothing Then
                Obj.Width = CInt(srcChkBtn.Tag) + 1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Uses the same index-to-style mapping as cboSFStyle, but writes into Obj instead of
    ''' SelFilter.
    ''' </summary>
    Private Sub cboStyle_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboStyle.SelectedIndexChanged
        If Not bIsLoading Then
            Dim iStyleListIndex As Integer = Me.cboStyle.SelectedIndex
            Obj.Style = Constants.LineStyleArray(iStyleListIndex)
        End If
    End Sub
#End Region
End Class
