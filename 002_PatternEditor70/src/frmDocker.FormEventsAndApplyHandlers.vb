' Builds and drives a floating, always-on-top tool panel whose visible controls depend on the
' active tool code in glCurrUserTool. Load positions the form, sets unit captions and seeds the
' controls for the current tool. KeyDown and KeyPress route Escape to abort and close, and Enter
' to that tool's event routine. The option-button handlers read each button's Tag into shared
' fields (iRotateDirection, iScaleDirection, iSlashDirection, iLocatePointType, iNTType), and the
' Apply buttons later pass those fields to the same event routines. bIsLoading is raised for the
' whole of Load so that handlers fired by programmatic control changes return without acting.
Option Strict Off
Option Explicit On

Imports CADEngine.NET
Imports DevExpress.XtraEditors


Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm
#Region "Code Module - Form: frmDocker"

''' <summary>
''' Raises bIsLoading first so that every Checked, Text and SelectedIndex assignment below is
''' ignored by the change handlers. The Finally block resumes layout, shows the form and lowers the
''' flag even when a step throws, so the panel never stays hidden or locked in loading mode.
''' </summary>
Private Sub frmDocker_Load(sender As Object,
                           e As System.EventArgs) Handles MyBase.Load

        Try

            gbShowDocker = True
            bIsLoading = True

            ' The form stays hidden while it is skinned, moved and filled, and it reappears only
            ' in the Finally block.
            Me.Hide()

            SuspendLayout()

            'Set skin element at time form is showing
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            Me.WindowState = FormWindowState.Normal

            'Normal:  place form in last saved docking position; redock if screen
            '         resolution is different
            'Special case for new registry values (first ever run)
            If udtGlobal.formDockerPt.X = 0 And
               udtGlobal.formDockerPt.Y = 0 Then
                ' A saved point of (0,0) is treated as "no position stored yet", so the form opens
                ' centred.
                Me.StartPosition = FormStartPosition.CenterScreen
            Else
                ' Only X is tested. With a display width of 1920, a saved X of 1800 is more than
                ' 1720, so the form is centred instead of opening mostly off the right edge. A
                ' saved X of 1500 is restored as saved.
                If udtGlobal.formDockerPt.X > (udtDisplay.Width - 200) Then
                    Me.StartPosition = FormStartPosition.CenterScreen
                Else
                    Me.Location = udtGlobal.formDockerPt
                End If
            End If

            ' Keeps the panel above the main drawing window while the user works in the drawing.
            Me.TopMost = True


            'Set relevant display options on last state
            chkSZ.Checked = bScaleProportional
            ' Both check boxes show the same flag, but only chkSZ writes it back (see
            ' chkSZ_CheckedChanged).
            chkYP.Checked = bScaleProportional

            'Set label values
            Select Case udtGlobal.iUnits
                ' Only unit codes 0 and 1 are handled; any other value leaves every caption
                ' unchanged.
                Case 0 'inches
                    lblFDUnits.Text = "ins"
                    lblOFUnits.Text = "ins"
                    lblLPUnits.Text = "ins"
                    lblSVUnits.Text = "ins"
                    lblMDUnits.Text = "ins"
                    lblRUUnits.Text = "ins"
                    lblSSUnits.Text = "ins"
                    lblSQUnits.Text = "ins"
                    lblSLUnits.Text = "ins"

                Case 1 'cms
                    lblFDUnits.Text = "cms"
                    lblOFUnits.Text = "cms"
                    lblLPUnits.Text = "cms"
                    lblSVUnits.Text = "cms"
                    lblMDUnits.Text = "cms"
                    lblRUUnits.Text = "cms"
                    lblSLUnits.Text = "cms"
                    lblSQUnits.Text = "cms"
                    lblSSUnits.Text = "cms"

                    'Modify options for metric values
                    If gbCommaSep Then
                        ' The offset presets are rewritten only in metric mode, and the decimal
                        ' separator follows gbCommaSep, so 0.3 reads "0,3" when commas are in use.
                        chkOF0.Text = "0,3"
                        chkOF1.Text = "0,6"
                        chkOF2.Text = "1"
                        chkOF3.Text = "1,3"
                        chkOF4.Text = "1,6"
                        chkOF5.Text = "2"
                        chkOF6.Text = "2,5"
                        chkOF7.Text = "3"
                    Else
                        chkOF0.Text = "0.3"
                        chkOF1.Text = "0.6"
                        chkOF2.Text = "1"
                        chkOF3.Text = "1.3"
                        chkOF4.Text = "1.6"
                        chkOF5.Text = "2"
                        chkOF6.Text = "2.5"
                        chkOF7.Text = "3"
                    End If

                    'In metric mode, no text will be displayed below
                    'the check boxes
                    lblOF0.Visible = False
                    ' Only lblOF0 to lblOF6 are hidden here.
                    lblOF1.Visible = False
                    lblOF2.Visible = False
                    lblOF3.Visible = False
                    lblOF4.Visible = False
                    lblOF5.Visible = False
                    lblOF6.Visible = False
            End Select

            'Default all style variables to -1
            'Done here b/c these variables are used on the selection
            'event as well
            iCHStyle = -1
            ' Color.Empty plays the same "not chosen" role for the colour that -1 plays for style,
            ' width and layer. ChangePropertiesEvent receives these fields on Enter.
            iCHWidth = -1
            iCHLayer = -1
            iCHColor = Color.Empty

            'Set text on form to current user label
            Select Case glCurrUserTool
                ' Row 0 is a plain separator line, followed by seven line types in a fixed order.
                ' GetLineStyle's result is used directly as SelectedIndex, so this order and that
                ' index must agree.
                Case 2164
                    'Add items to source cboStyle
                    With cboStyle.Properties
                        'Clear out old items
                        .Items.Clear()

                        .Items.Add("_____________________________")
                        .Items.Add(gActiveCAD.GetLineTypeDescription(18))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(38))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(41))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(44))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(47))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(37))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(26))
                    End With

                    'Set active object layer, style, color, width on docker
                    'Set drop-down color to global tool color
                    cboColorEdit.Color = Obj.Color

                    'Set drop-down style to global tool style
                    cboStyle.SelectedIndex = GetLineStyle()

                    'Set radio-button width to global tool width
                    Select Case Obj.Width - 1
                        ' Widths 1 to 5 map to buttons 0 to 4. For example, width 3 gives 2 and
                        ' checks chbtnWidth2. Any other width leaves every width button unchecked.
                        Case 0
                            chbtnWidth0.Checked = True
                        Case 1
                            chbtnWidth1.Checked = True
                        Case 2
                            chbtnWidth2.Checked = True
                        Case 3
                            chbtnWidth3.Checked = True
                        Case 4
                            chbtnWidth4.Checked = True
                    End Select


                ' Same seeding as the case above, but for the CH controls whose values
                ' ChangePropertiesEvent uses when Enter is pressed.
                Case 2032 'Alter USER Properties tool
                    'Add items to source cboCHStyle
                    With cboCHStyle.Properties
                        'Clear out old items
                        .Items.Clear()

                        .Items.Add("_____________________________")
                        .Items.Add(gActiveCAD.GetLineTypeDescription(18))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(38))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(41))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(44))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(47))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(37))
                        .Items.Add(gActiveCAD.GetLineTypeDescription(26))
                    End With

                    'Set active object layer, style, color, width on docker
                    'Set drop-down color to global tool color
                    cboCHColorEdit.Color = Obj.Color

                    'Set drop-down style to global tool style
                    cboCHStyle.SelectedIndex = GetLineStyle()

                    'Set radio-button width to global tool width
                    Select Case Obj.Width - 1
                        Case 0
                            chbtnCHWidth0.Checked = True
                        Case 1
                            chbtnCHWidth1.Checked = True
                        Case 2
                            chbtnCHWidth2.Checked = True
                        Case 3
                            chbtnCHWidth3.Checked = True
                        Case 4
                            chbtnCHWidth4.Checked = True
                    End Select


                ' Shows the current grid colour. cmdGRApply writes the combo's value back to
                ' GridColor.
                Case 1063
                    'Set combo-box to current gridcolor
                    cboGRColorEdit.Color = GridColor

                Case 1062 'Fill Command
                    cboFIColorEdit.Color = System.Drawing.Color.Black

                ' iNTType stays -1 until a notch option is clicked, and the Apply button is
                ' enabled even before a choice is made.
                Case 2150
                    cmdNTApply.Enabled = True

                    'Set all button values to -1
                    iNTType = -1

                Case 2214
                    ' Uses the same separator-plus-seven-types order as the other style combos.
                    ' The list is not cleared first.
                    cboSFStyle.Properties.Items.Add("_____________________________")
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(18))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(38))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(41))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(44))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(47))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(37))
                    cboSFStyle.Properties.Items.Add(gActiveCAD.GetLineTypeDescription(26))

                Case 2218 'show SK if used after Specification command
                    Select Case udtGlobal.iUnits
                        Case 0
                            ' The default dimension text height depends on units: 0.5 in inch mode
                            ' and 1.25 in centimetre mode.
                            txtSKTextHeight.Text = CStr(0.5)
                        Case 1
                            txtSKTextHeight.Text = CStr(1.25)
                    End Select

                    'Set text height to standard text height (kluge)
                    'Updated Dim command will set to current text height
                    If udtText.DimTextHeight = 0 Then udtText.DimTextHeight = 0.5

                    ' The dimension length is shown rounded to three decimals. For example,
                    ' 4.123456 is shown as 4.123.
                    txtSK.Text = Math.Round(gdDimLength, 3).ToString

                    ' The rounded text is captured before the engine calls so that the same string
                    ' is written as the dimension override.
                    Dim sHold As String = txtSK.Text

                    'First set text height, then set dim value as root
                    udtText.DimTextHeight = CDbl(txtSKTextHeight.Text) / udtGlobal.dUnits
                    ' The displayed height is divided by udtGlobal.dUnits to convert it back to
                    ' the engine's internal units before it is applied.
                    gActiveCAD.SetDimTextHeight(-1, udtText.DimTextHeight)
                    gActiveCAD.SetDimOverwriteString(-1, sHold)

                Case 1048
                    ' Fills the font and height lists that TextChangeEvent's controls offer.
                    FillFontCombo()

                    FillHeightCombo()

            End Select

        Catch exc As Exception
            ' The current method name is found by reflection, so GeneralError reports
            ' "frmDocker_Load" without a hard-coded string.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, exc)
        Finally
            ' Runs after success or failure and undoes the SuspendLayout, Hide and loading flag
            ' set at the start of Load.
            ResumeLayout()

            Me.Show()

            bIsLoading = False
        End Try

    End Sub

    ''' <summary>
    ''' Only Escape is acted on. Every tool gets the same reset sequence: the command is cleared,
    ''' the tool aborted, the selection cleared, the view redrawn and the selection tool restored.
    ''' The panel is then disposed.
    ''' </summary>
    Private Sub frmDocker_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyData = Keys.Escape Then
            'Abort any currently running PE sub which cannot use ESC
            Select Case glCurrUserTool
                Case 2053,
                     2082,
                     2121,
                     2131,
                     2150,
                     2223,
                     2226,
                     2240,
                     2241,
                     2243
                    ' Only the listed tool codes get an explicit AbortOperation before the common
                    ' reset steps.
                    gActiveCAD.AbortOperation()

            End Select

            gActiveCAD.ClearCommand()

            'Leave Selection tool active after pressing ESC
            gActiveCAD.AbortTool()

            'DeSelect any selected objects if ESC is pressed.
            'Usually, do not want any currently selected objects
            'to be highlighted unless there is an active operation
            'that works with the selection (E.G. Grip Edit).
            'If selection was being used to Copy, Delete, or perform
            'some operation, an ESC would de-select the selection also.
            gActiveCAD.DeSelectAll()

            'Removes glitches from the screen
            gActiveCAD.RedrawTool()

            'Resets tool to be PS tool
            gActiveCAD.SelectionTool()

            'Clear out command line
            frmMain.lblCmd.Text = ""

            ' Disposing closes the panel. No member of this form should be used after this point
            ' in the handler.
            Me.Dispose()
        End If

    End Sub

    ''' <summary>
    ''' Enter runs the active tool's routine, the same one its Apply button runs. Escape here only
    ''' restores the selection tool and closes the panel, without the abort and deselect steps done
    ''' in KeyDown.
    ''' </summary>
    Private Sub frmDocker_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress

        Select Case e.KeyChar

            Case Chr(13)
                'If user presses ENTER, call the correct open command (same
                'as double-clicking on the item in the template)
                If fraSE.Visible Then
                    ' While the selection frame is visible, Enter always completes the selection
                    ' step, whatever tool is active.
                    SelectionEvent()
                Else
                    'Not in selection event - find the associated code
                    Select Case glCurrUserTool
                        Case 1062
                            FillSymbol(FillColor)

                        Case 2032
                            ' The colour is read from the combo at the moment Enter is pressed.
                            ' Width, style and layer come from the iCH fields, which start at -1
                            ' from Load.
                            iCHColor = cboCHColorEdit.Color

                            ChangePropertiesEvent(iCHWidth, iCHStyle, iCHLayer, iCHColor, bChangeColor, bChangeWidth, bChangeStyle, bChangeType)

                        Case 2035
                            'Copy objects
                            CopyObjectsEvent()

                        Case 2121
                            LocatePointsEvent(iLocatePointType)

                        ' The notch tool deliberately ignores Enter; notches are applied only
                        ' through cmdNTApply.
                        Case 2150
                        'Open - do nothing

                        Case 2160
                            OffsetEvent()

                        Case 2164
                            PropertiesEvent()


                        Case 2190
                            RotateByAngleEvent(iRotateDirection)

                        Case 2041
                            RadialCopyEvent()

                        Case 2198
                            RotateByUnitsEvent(iRotateDirection)

                        Case 2215
                            SegmentEvent()

                        Case 2218
                            SpecEvent()

                        Case 2230
                            SquareLineEvent(iRotateDirection)

                        Case 2223
                            SlashSpreadEvent(iSlashDirection)

                        Case 2226
                            SlashPivotEvent(iSlashDirection)

                        Case 2229
                            ScaleEvent(iScaleDirection)

                        Case 1048
                            TextChangeEvent()

                        Case 1090
                            SymCreateEvent()

                    End Select
                End If

            Case Chr(27) 'ESC
                ' Tool codes without a case above make Enter do nothing.
                gActiveCAD.SelectionTool()

                'Clear out command line
                frmMain.lblCmd.Text = ""

                Me.Dispose()

        End Select
    End Sub

    ''' <summary>
    ''' Runs once the form is visible, because a control can take focus only while it is shown.
    ''' Hidden Load could not do this step.
    ''' </summary>
    Private Sub frmDocker_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Set first field activated to be text field
        Select Case glCurrUserTool
            Case 2035
                txtCO.Focus()

            Case 2053
                txtDT.Focus()

            Case 1063
                txtGRSts.Focus()

            Case 2121
                txtLP0.Focus()

            Case 2131
                txtMD.Focus()

            Case 2137
                txtMT0.Focus()

            Case 2150
                txtNTDepth.Focus()

            Case 2160
                txtOF.Focus()

            Case 2041
                txtRCDeg.Focus()

            Case 2195
                txtRN.Focus()

            Case 2198
                txtRU.Focus()

            Case 2215
                txtSG.Focus()

            Case 2226
                txtSV.Focus()


            Case 2223
                txtSS.Focus()


            Case 2230
                txtSQ.Focus()


            Case 2229
                txtSZ0.Focus()

        End Select
    End Sub

    ''' <summary>
    ''' Refills the height combo for the current units. Inch mode steps by 0.1 up to 3. Centimetre
    ''' mode steps by 0.5 up to 7.5, giving 15 entries: 0.5, 1, 1.5 and so on. CStr formats each
    ''' entry with the current culture's decimal separator.
    ''' </summary>
    Friend Sub FillHeightCombo()
        Dim dTmp As Double = 0

        'Add values to text height field
        With cboTEChangeHeight.Properties
            .Items.Clear()

            Select Case udtGlobal.iUnits
                Case 0
                    dTmp = 0.1
                    Do
                        cboTEChangeHeight.Properties.Items.Add(CStr(dTmp))
                        dTmp += 0.1
                    Loop While dTmp <= 3
                Case 1
                    dTmp = 0.5
                    Do
                        cboTEChangeHeight.Properties.Items.Add(CStr(dTmp))
                        dTmp += 0.5
                    Loop While dTmp <= 7.5
            End Select
        End With
    End Sub

    ''' <summary>
    ''' Lists the family names of the fonts installed on the machine. Picking one sets
    ''' udtText.FontName through cboTEChangeFont_SelectedIndexChanged.
    ''' </summary>
    Private Sub FillFontCombo()
        Dim fntFamily As FontFamily

        'Add values to font name field
        With cboTEChangeFont.Properties
            .Items.Clear()

            For Each fntFamily In FontFamily.Families
                cboTEChangeFont.Properties.Items.Add(fntFamily.Name)
            Next
        End With
    End Sub

    ''' <summary>
    ''' Returns True when the engine reports any selected object. Otherwise it shows a one-button
    ''' prompt and returns False, leaving the caller to stop.
    ''' </summary>
    Function CheckForSelected() As Boolean
        'Function to check if anything is selected; if not, inform(?) user
        'and return True or False
        Dim bIsSel As Boolean

        bIsSel = True

        With gActiveCAD
            'If objects are not selected, inform user and retest
            If Not gActiveCAD.IsAnythingSelected() Then
                sMsg = "Please select objects."
                iResponse = CustomBox(sMsg, 1)
                bIsSel = False
            End If
        End With

        CheckForSelected = bIsSel

    End Function

    ''' <summary>
    ''' The clicked check edit's Tag becomes iScaleDirection, which both cmdSZApply and Enter pass
    ''' to ScaleEvent.
    ''' </summary>
    Private Sub optScale(sender As Object, e As System.EventArgs) Handles optScale1.Click,
            optScale2.Click


        If bIsLoading Then Exit Sub

        srcChkEdit = CType(sender, CheckEdit)

        If Not srcChkEdit Is Nothing Then
            iScaleDirection = CInt(CType(srcChkEdit, CheckEdit).Tag)
        End If
    End Sub

    Private Sub cmdSZApply_Click(sender As Object, e As System.EventArgs) Handles cmdSZApply.Click
        ScaleEvent(iScaleDirection)

    End Sub

    ''' <summary>
    ''' Each box copies its text into the other while proportional scaling is on, so both boxes
    ''' always show the same factor.
    ''' </summary>
    Private Sub txtSZ0_TextChanged(sender As Object, e As System.EventArgs) Handles txtSZ0.TextChanged
        'Automatically change other box if proportional checked

        If bIsLoading Then Exit Sub

        If bScaleProportional = True Then
            txtSZ1.Text = txtSZ0.Text
        End If
    End Sub

    Private Sub txtSZ1_TextChanged(sender As Object, e As System.EventArgs) Handles txtSZ1.TextChanged
        'Automatically change other box if proportional checked

        If bIsLoading Then Exit Sub

        If bScaleProportional = True Then
            txtSZ0.Text = txtSZ1.Text
        End If

    End Sub

    ''' <summary>
    ''' Steps the first factor by 1; for example, 1.5 becomes 2.5. With proportional scaling on, the
    ''' TextChanged handler copies the new value into txtSZ1.
    ''' </summary>
    Private Sub cmdSZUp0_Click(sender As Object, e As System.EventArgs) Handles cmdSZUp0.Click
        h = CDbl(txtSZ0.Text) + 1
        txtSZ0.Text = CStr(h)
    End Sub

    Private Sub cmdSZDown0_Click(sender As Object, e As System.EventArgs) Handles cmdSZDown0.Click
        ' Steps the first factor down by 1; for example, 2 becomes 1.
        i = CDbl(txtSZ0.Text) - 1
        txtSZ0.Text = CStr(i)

    End Sub

    Private Sub cmdSZDown1_Click(sender As Object, e As System.EventArgs) Handles cmdSZDown1.Click
        ' Steps the second factor down by 1, mirrored into txtSZ0 when proportional scaling is on.
        j = CDbl(txtSZ1.Text) - 1
        txtSZ1.Text = CStr(j)

    End Sub

    Private Sub cmdSZ1Up_Click(sender As Object, e As System.EventArgs) Handles cmdSZUp1.Click
        ' Steps the second factor up by 1, mirrored into txtSZ0 when proportional scaling is on.
        k = CDbl(txtSZ1.Text) + 1
        txtSZ1.Text = CStr(k)

    End Sub

    Private Sub chkSZ_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkSZ.CheckedChanged
        If bIsLoading Then Exit Sub

        ' Only this box updates bScaleProportional; chkYP only displays it at load.
        bScaleProportional = chkSZ.Checked

    End Sub


    ''' <summary>
    ''' The Tag of the clicked preset becomes iRotateDirection, and Apply is enabled so the preset
    ''' can be run at once.
    ''' </summary>
    Private Sub RAButtons(sender As Object, e As System.EventArgs) Handles optRA0.Click,
         optRA1.Click, optRA2.Click, optRA3.Click, optRA4.Click, optRA5.Click, optRA6.Click

        If bIsLoading Then Exit Sub

        srcChkEdit = CType(sender, CheckEdit)

        cmdRAApply.Enabled = True

        If Not srcChkEdit Is Nothing Then
            iRotateDirection = CInt(CType(srcChkEdit, CheckEdit).Tag)
        End If

    End Sub

    Private Sub txtRA_TextChanged(sender As Object, e As System.EventArgs) Handles txtRA.TextChanged
        'If user inputs value into field, disable buttons
        If bIsLoading Then Exit Sub

        ' Typing an angle other than blank or "0" unchecks every preset, so a typed angle and a
        ' preset are not shown as chosen together. iRotateDirection itself keeps its last value.
        If txtRA.Text <> "" And txtRA.Text <> "0" Then
            'Enable apply button
            cmdRAApply.Enabled = True
            optRA0.Checked = False
            optRA1.Checked = False
            optRA2.Checked = False
            optRA3.Checked = False
            optRA4.Checked = False
            optRA5.Checked = False
            optRA6.Checked = False

        End If

    End Sub

    Private Sub cmdRAApply_Click(sender As Object, e As System.EventArgs) Handles cmdRAApply.Click
        RotateByAngleEvent(iRotateDirection)

    End Sub

    Private Sub cmdFIApply_Click(sender As Object, e As System.EventArgs) Handles cmdFIApply.Click
        ' FillColor is updated only here. Pressing Enter reuses whatever FillColor already holds
        ' and does not read the combo.
        FillColor = cboFIColorEdit.Color

        FillSymbol(FillColor)
    End Sub

    Private Sub cmdSEApply_Click(sender As Object, e As System.EventArgs) Handles cmdSEApply.Click
        SelectionEvent()

    End Sub

    ''' <summary>
    ''' Tag 0 selects everything at once, while Tags 1 to 3 start an interactive selection tool in
    ''' the drawing. gbDockerSelect records that the selection was begun from this panel.
    ''' </summary>
    Private Sub cmdSEButtons(ByVal sender As Object, e As System.EventArgs) Handles cmdSE0.Click,
            cmdSE1.Click, cmdSE2.Click, cmdSE3.Click

        If bIsLoading Then Exit Sub

        srcChkBtn = CType(sender, CheckButton)

        If Not srcChkBtn Is Nothing Then
            'In a Select Operation Button. Find out which one and run selection tool
            Select Case CInt(srcChkBtn.Tag)
                Case 0
                    gActiveCAD.SelectAll()

                Case 1
                    gActiveCAD.SelectCrossingTool()

                Case 2
                    gActiveCAD.SelectWindowTool()

                Case 3
                    gActiveCAD.SelectAdjoiningTool()

            End Select

            'Set global docker select variable
            gbDockerSelect = True

        End If

    End Sub


    Private Sub cmdTEChangeApply_Click(sender As Object, e As System.EventArgs) Handles cmdTEChangeApply.Click
        TextChangeEvent()

    End Sub

    Private Sub cboTEChangeFont_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboTEChangeFont.SelectedIndexChanged

        If bIsLoading Then Exit Sub

        ' Trimmed so that stray spaces in the combo text do not reach the font name.
        udtText.FontName = Trim(cboTEChangeFont.Text)

    End Sub

    ''' <summary>
    ''' The dart-transfer options share iRotateDirection with the rotate tool, so a value set in one
    ''' tool carries over to the other.
    ''' </summary>
    Private Sub optDTButtons(ByVal sender As Object, e As System.EventArgs) Handles optDT0.Click,
            optDT1.Click

        If bIsLoading Then Exit Sub

        srcChkEdit = CType(sender, CheckEdit)

        If Not srcChkEdit Is Nothing Then
            iRotateDirection = CInt(CType(srcChkEdit, CheckEdit).Tag)
        End If

    End Sub

    Private Sub cmdDTApply_Click(sender As Object, e As System.EventArgs) Handles cmdDTApply.Click
        ' -1 is taken to mean no direction has been chosen. The user is prompted and nothing runs.
        If iRotateDirection = -1 Then
            sMsg = "Please enter rotation direction"
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If

        DartTransferEvent(iRotateDirection)

    End Sub

    Private Sub cmdCOApply_Click(sender As Object, e As System.EventArgs) Handles cmdCOApply.Click
        CopyObjectsEvent()

    End Sub

    Private Sub cmdSGApply_Click(sender As Object, e As System.EventArgs) Handles cmdSGApply.Click
        SegmentEvent()

    End Sub

    Private Sub cmdOFApply_Click(sender As Object, e As System.EventArgs) Handles cmdOFApply.Click
        OffsetEvent()

    End Sub

    ''' <summary>
    ''' Exactly one of the two input boxes is enabled and focused, and iLocatePointType records
    ''' which one LocatePointsEvent should read.
    ''' </summary>
    Private Sub optLPButtons(ByVal sender As Object, e As System.EventArgs) Handles optLP0.Click,
         optLP1.Click

        If bIsLoading Then Exit Sub

        srcChkEdit = CType(sender, CheckEdit)

        If Not srcChkEdit Is Nothing Then
            With CType(srcChkEdit, CheckEdit)
                Select Case CInt(.Tag)
                    Case 0
                        optLP0.Checked = True
                        txtLP0.Enabled = True
                        txtLP1.Enabled = False
                        iLocatePointType = 0

                        'Set focus on that control
                        txtLP0.Focus()

                    Case 1
                        optLP1.Checked = True
                        txtLP0.Enabled = False
                        txtLP1.Enabled = True
                        iLocatePointType = 1

                        'Set focus on that control
                        txtLP1.Focus()


                End Select
            End With
        End If
    End Sub

    Private Sub cmdLPApply_Click(sender As Object, e As System.EventArgs) Handles cmdLPApply.Click
        LocatePointsEvent(iLocatePointType)

    End Sub

    Private Sub optSVButtons(ByVal sender As Object, e As System.EventArgs) Handles optSV0.Click,
            optSV1.Click

        srcChkEdit = CType(sender, CheckEdit)

        If bIsLoading Then Exit Sub

        If Not srcChkEdit Is Nothing Then
            ' The Tag becomes iSlashDirection, which both Apply and Enter pass to SlashPivotEvent.
            iSlashDirection = CInt(CType(srcChkEdit, CheckEdit).Tag)
        End If
    End Sub

    Private Sub btnSVApply_Click(sender As Object, e As System.EventArgs) Handles cmdSVApply.Click
        SlashPivotEvent(iSlashDirection)

    End Sub

    Private Sub optNTButtons(ByVal sender As Object, e As System.EventArgs) Handles optNT0.Click,
                optNT1.Click, optNT2.Click, optNT3.Click, optNT4.Click

        If bIsLoading Then Exit Sub

        srcChkEdit = CType(sender, CheckEdit)

        If Not srcChkEdit Is Nothing Then
            With CType(srcChkEdit, CheckEdit)
                ' Option 0 does not use a width, so its box is disabled. Every other option
                ' enables it.
                iNTType = CInt(.Tag)

                Select Case iNTType
                    Case 0
                        txtNTWidth.Enabled = False
                    Case Else
                        txtNTWidth.Enabled = True
                End Select

            End With
        End If
    End Sub

    Private Sub cmdNTApply_Click(sender As Object, e As System.EventArgs) Handles cmdNTApply.Click
        NotchesEvent(iNTType)

    End Sub

    ''' <summary>
    ''' Walks the current selection and turns each element of kind 14 by 180 degrees. For example,
    ''' an angle of π/2 becomes 3π/2. Other kinds are skipped, and the drawing is redrawn once at
    ''' the end.
    ''' </summary>
    Private Sub cmdNTRotate_Click(sender As Object, e As System.EventArgs) Handles cmdNTRotate.Click
        'Rotate a selected dart 180 degrees about its current position

        Dim a As Double
        Dim iKind As Long
        Dim zSym As CADControl
        Dim first As Long
        Dim bOK As Boolean

        'Get current elem
        zSym = gActiveCAD
        ' This result is replaced at once by FirstSelected, so the loop starts from the first
        ' selected element.
        bOK = gActiveCAD.First(first)

        bOK = gActiveCAD.FirstSelected(first)

        Do While bOK

            'Determine type of element
            iKind = gActiveCAD.GetKind(first)

            ' The result of SetSymAngle is overwritten by NextSelected, so the loop ends only when
            ' the selection is exhausted.
            If iKind = 14 Then
                'Get current angle
                a = zSym.GetSymAngle(first)

                'Add 180 degrees
                a = a + DEG2RAD(180)

                'Set new angle
                bOK = gActiveCAD.SetSymAngle(first, a)
            End If

            'Get next element
            bOK = gActiveCAD.NextSelected(first)
        Loop

        gActiveCAD.RedrawTool()

        zSym = Nothing

    End Sub

    Private Sub cmdMDApply_Click(sender As Object, e As System.EventArgs) Handles cmdMDApply.Click
        MoveDartPointEvent()

    End Sub

    ''' <summary>
    ''' Checks columns, rows, height and width in that order and stops at the first empty box with a
    ''' prompt. Text that is not numeric makes CInt or CDbl throw, which the Catch reports through
    ''' GeneralError.
    ''' </summary>
    Private Sub cmdGRApply_Click(sender As Object, e As System.EventArgs) Handles cmdGRApply.Click
        'Check for num columns
        Dim iCol, iRow As Integer
        Dim dHeight, dWidth As Double

        Try
            If txtGRSts.Text = "" Then
                sMsg = "Please enter the number grid columns."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub

            Else
                iCol = CInt(txtGRSts.Text)
            End If

            If txtGRRows.Text = "" Then
                sMsg = "Please enter the number grid rows."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub

            Else
                iRow = CInt(txtGRRows.Text)
            End If

            'Check grid height
            If txtGRHeight.Text = "" Then
                sMsg = "Please enter the height for each grid cell."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub

            Else
                ' Cell sizes are divided by udtGlobal.dUnits to turn displayed units into internal
                ' units, as done for the dimension height in Load.
                dHeight = CDbl(txtGRHeight.Text) / udtGlobal.dUnits
            End If


            'Check grid width
            If txtGRWidth.Text = "" Then
                sMsg = "Please enter the width for each grid cell."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            Else
                dWidth = CDbl(txtGRWidth.Text) / udtGlobal.dUnits
            End If

            'Set global grid color to combo-box in docker
            'Needed in line tool step when drawing lines
            GridColor = cboGRColorEdit.Color

            ' GridColor must be set before this call, because the line-drawing step of the grid
            ' reads it.
            GridEvent(dHeight, dWidth, iRow, iCol)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


#End Region
End Class
