''' <summary>
''' Setup dialog. Values are stored divided by udtGlobal.dUnits and shown multiplied by it, so Load
''' and Apply must use the same factor.
''' </summary>
Public Class frmSetup
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    ''' <summary>
    ''' Read by the spread-type click handler, which ignores clicks while this flag is True.
    ''' </summary>
    Private bIsLoading As Boolean = False
    ''' <summary>
    ''' Holds the pending spread choice; it is copied into udtLayout.SpreadType only when Apply
    ''' runs.
    ''' </summary>
    Private iSpreadType As Integer = 0

    Private Sub frmSetup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            bIsLoading = True
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            ' Only the preset captions change with the unit system; the numbers they put in the
            ' width box come from the optWidth handlers.
            Select Case udtGlobal.iUnits
                Case UNITS_METRIC
                    optWidth1.Text = "115 cm"
                    optWidth2.Text = "150 cm"
                Case Else
                    optWidth1.Text = "45 in"
                    optWidth2.Text = "60 in"
            End Select

            ' Width is shown from DisplayWidth as saved by the last Apply, while length below is
            ' recomputed from the stored FLength.
            txtFWidth.Text = udtLayout.DisplayWidth.ToString

            ' A zero stored length is replaced by 72 before display.
            If udtLayout.FLength = 0 Then udtLayout.FLength = 72
            ' Stored length times dUnits, rounded to two places; with dUnits 1 and the default 72,
            ' the box shows 72.
            udtLayout.DisplayLength = Math.Round(udtLayout.FLength * udtGlobal.dUnits, 2)
            txtFLength.Text = udtLayout.DisplayLength.ToString


            ' Selvages are converted without rounding, so the boxes can show more decimal places
            ' than the length box.
            txtTop.Text = (udtLayout.TopSelvage * udtGlobal.dUnits).ToString
            txtBottom.Text = (udtLayout.BottomSelvage * udtGlobal.dUnits).ToString

            ' If SpreadType matches neither constant, no option is checked, yet iSpreadType below
            ' still keeps that value for Apply.
            Select Case udtLayout.SpreadType
                Case SPREAD_FLAT
                    optSpreadType0.Checked = True
                Case SPREAD_FOLD
                    optSpreadType1.Checked = True
            End Select

            ' Seeded from the layout so Apply keeps the stored spread type when neither option is
            ' clicked.
            iSpreadType = udtLayout.SpreadType

            lblUnits0.Text = udtGlobal.sUnits
            lblUnits1.Text = udtGlobal.sUnits

            lblSelvage0.Text = udtGlobal.sUnits
            lblSelvage1.Text = udtGlobal.sUnits

            txtFLength.ReplacePeriod = gbCommaSep
            txtFWidth.ReplacePeriod = gbCommaSep
            txtTop.ReplacePeriod = gbCommaSep
            txtBottom.ReplacePeriod = gbCommaSep

            txtFWidth.Focus()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
        Finally
            ' Reset in Finally so a failed load still lets spread clicks through.
            bIsLoading = False
        End Try
    End Sub

    ''' <summary>
    ''' Validates, writes the boxes back into udtLayout, redraws the layout and refreshes the main
    ''' form's captions and buttons. The form is disposed whatever the outcome.
    ''' </summary>
    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles btnApply.ItemClick
        Try
            ' Only an empty box or the exact text "0" is rejected. The message result is not used,
            ' and the dialog stays open for correction.
            If txtFWidth.Text = "" Or txtFWidth.Text = "0" Then
                sMsg = "Fabric width must be entered."
                iResponse = CustomBox(sMsg, vbOKCancel)
                txtFWidth.Focus()
                Exit Sub
            ElseIf txtFLength.Text = "" Then
                sMsg = "Fabric length must be entered."
                iResponse = CustomBox(sMsg, vbOKCancel)
                txtFLength.Focus()
                Exit Sub
            End If

            ' Hidden before the work starts; the Finally block disposes it whatever happens.
            Me.Hide()
            ' Stored value is text divided by dUnits, the inverse of Load's multiply; with dUnits
            ' 1, a text of 60 stores 60.
            udtLayout.FWidth = CDbl(txtFWidth.Text) / udtGlobal.dUnits
            udtLayout.FLength = CDbl(txtFLength.Text) / udtGlobal.dUnits

            ' Display values keep the typed numbers, unrounded, so the next Load shows the width
            ' exactly as entered.
            udtLayout.DisplayLength = CDbl(txtFLength.Text)
            udtLayout.DisplayWidth = CDbl(txtFWidth.Text)

            ' Selvage text goes straight to CDbl; an empty or non-numeric box raises an exception
            ' that the Catch block reports, after the width and length fields are already written.
            udtLayout.TopSelvage = CDbl(txtTop.Text) / udtGlobal.dUnits
            udtLayout.BottomSelvage = CDbl(txtBottom.Text) / udtGlobal.dUnits

            udtLayout.SpreadType = iSpreadType
            ' sSpread is left as it was when SpreadType matches neither constant.
            Select Case udtLayout.SpreadType
                Case SPREAD_FLAT
                    udtLayout.sSpread = "Flat"
                Case SPREAD_FOLD
                    udtLayout.sSpread = "Folded"
            End Select

            ' udtLayout is fully updated before these drawing calls run.
            DrawRectangle()
            AddSpreadText()

            If gbShowStripePlaid = True Then
                ShowStripePlaidOnLayout()
            End If

            Dim sLengthFt As String = ""
            ' Uses the typed display length, so the first part of the caption is in the user's
            ' units.
            Dim sLength As String = udtLayout.DisplayLength & " " & udtGlobal.sUnits
            Select Case udtGlobal.iUnits
                Case UNITS_ENGLISH

                    ' Inches to yards, for example 72 / 12 / 3 = 2.
                    sLengthFt = Math.Round(udtLayout.DisplayLength / 12 / 3, 2) & " " & udtGlobal.sYdUnits

                Case UNITS_METRIC
                    ' Centimetres to metres, for example 150 * 0.01 = 1.5.
                    sLengthFt = Math.Round(udtLayout.DisplayLength * 0.01, 2) & " " & udtGlobal.sYdUnits

            End Select

            frmYardageMain.lblCurrLengthIns.Caption = "Current Length: " & sLength & " / " & sLengthFt
            frmYardageMain.lblCurrWidth.Caption = "Current Width: " & udtLayout.DisplayWidth & " " & udtGlobal.sUnits

            Select Case udtLayout.SpreadType
                Case SPREAD_FLAT
                    frmYardageMain.lblSpreadType.Caption = "Spread Type: Flat"
                Case SPREAD_FOLD
                    frmYardageMain.lblSpreadType.Caption = "Spread Type: Folded"
            End Select

            frmYardageMain.lblCurrLengthIns.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            frmYardageMain.lblCurrWidth.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
            frmYardageMain.lblSpreadType.Visibility = DevExpress.XtraBars.BarItemVisibility.Always

            ' Called after the layout is redrawn and before the toolbar buttons are enabled.
            frmYardageMain.CAD1.SetConstructionPoint(False)

            frmYardageMain.btnCalculate.Enabled = True
            frmYardageMain.btnText.Enabled = True
            frmYardageMain.btnShowStripes.Enabled = True
            frmYardageMain.btnShowStripes.Enabled = True
            EnableToolbox(True)
            ' These flags are set only if every earlier step succeeded; an exception skips them.
            gbLayoutSet = True
            gbStyleSaved = False

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' Finally also runs when validation leaves through Exit Sub, so the form is disposed
            ' on that path as well.
            Me.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Bound to the Click events of both spread options; the sender's Tag tells them apart.
    ''' </summary>
    Private Sub optSpreadType0_CheckedChanged(sender As Object, e As EventArgs) Handles optSpreadType0.Click, optSpreadType1.Click

        ' Ignores clicks while Load is filling the form; iSpreadType is set from udtLayout there
        ' instead.
        If bIsLoading = True Then Exit Sub
        ' Tag holds "0" or "1" from the designer and is converted implicitly to Integer.
        iSpreadType = CType(sender, DevExpress.XtraEditors.CheckEdit).Tag
    End Sub

    ''' <summary>
    ''' Nothing is written back, but Load's changes to FLength and DisplayLength stay in udtLayout.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Handles CheckedChanged, so the width is set both when the option is turned on and when it is
    ''' turned off.
    ''' </summary>
    Private Sub optWidth1_CheckedChanged(sender As Object, e As EventArgs) Handles optWidth1.CheckedChanged

        Select Case udtGlobal.iUnits
            Case UNITS_METRIC
                txtFWidth.Text = "115"

            Case Else
                txtFWidth.Text = "45"

        End Select
    End Sub

    Private Sub optWidth2_CheckedChanged(sender As Object, e As EventArgs) Handles optWidth2.CheckedChanged

        Select Case udtGlobal.iUnits
            Case UNITS_METRIC
                txtFWidth.Text = "150"

            Case Else
                txtFWidth.Text = "60"

        End Select
    End Sub

    ''' <summary>
    ''' Unlike the other presets, this one also sets the length, and Load gives it no unit-specific
    ''' caption.
    ''' </summary>
    Private Sub optWidth3_CheckedChanged(sender As Object, e As EventArgs) Handles optWidth3.CheckedChanged
        Select Case udtGlobal.iUnits
            Case UNITS_METRIC
                txtFWidth.Text = "53"
                txtFLength.Text = "45"
            Case Else
                txtFWidth.Text = "21"
                txtFLength.Text = "18"
        End Select
    End Sub

    ''' <summary>
    ''' Uses the default form instance; BringToFront puts it on top if it is already open.
    ''' </summary>
    Private Sub btnHelp_Click(sender As Object, e As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()

    End Sub

End Class
