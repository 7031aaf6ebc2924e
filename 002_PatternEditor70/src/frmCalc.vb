' Implements a skinned, always-on-top calculator form with the four basic operations, percent, and
' two circle conversions driven by a circle-type selection. Display text is the only working
' value: operator buttons store it as the first operand and set a flag so the next digit starts a
' new number, and equals combines it with the current display. Keyboard characters and Enter are
' routed through PerformClick, so typing follows the same path as clicking. The option buttons set
' the circle type read by the circle conversion and enable or disable the radians conversion.
Imports DevExpress.XtraEditors
Imports DevExpress.LookAndFeel

Public Class frmCalc

    ''' <summary>
    ''' Circle type set by the option buttons: 0 full, 1 quarter, 2 half, 3 three-quarter; it picks
    ''' the multiplier in cmdConvertCircle_Click.
    ''' </summary>
    Dim iCircleType As Short = 0
    ''' <summary>
    ''' When True, the next digit replaces the display instead of appending to it; set after an
    ''' operator, result, percent or clear entry.
    ''' </summary>
    Dim clearDisplay As Boolean = False

    Dim Operand1 As Double = 0
    Dim Operand2 As Double = 0
    ''' <summary>
    ''' An empty value matches no case in btnEquals_Click, so equals then shows 0.
    ''' </summary>
    Dim MathOperator As String = ""

    Private Sub frmCalc_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' TopMost keeps the calculator above other windows while it is open.
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        Me.TopMost = True

    End Sub

    Private Sub DigitClick(sender As Object, e As EventArgs) Handles btn7.Click, btn6.Click, btn5.Click,
                                                                     btn4.Click,
                                                                     btn3.Click,
                                                                     btn2.Click,
                                                                     btn1.Click, btn8.Click, btn9.Click, btn0.Click

        If clearDisplay Then
            lblDisplay.Text = ""
            clearDisplay = False
        End If
        ' The button's caption is appended, so one handler serves every digit button.
        lblDisplay.Text = lblDisplay.Text & CType(sender, SimpleButton).Text
        ' Each button moves focus to equals, so pressing Enter while a button is focused clicks
        ' equals rather than the last button used.
        btnEquals.Focus()

    End Sub

    Private Sub btnClear_Click(sender As Object, e As EventArgs) Handles btnClear.Click
        lblDisplay.Text = ""
        btnEquals.Focus()
    End Sub

    Private Function DisplayValue() As Double
        If lblDisplay.Text = "" Then Return 0
        Return Convert.ToDouble(lblDisplay.Text)
    End Function

    Private Sub btnPeriod_Click(sender As Object, e As EventArgs) Handles btnPeriod.Click

        ' At most one decimal point is allowed; a second press only refocuses.
        If lblDisplay.Text.IndexOf(".") >= 0 Then
            btnEquals.Focus()
        Else
            lblDisplay.Text = lblDisplay.Text & "."
            btnEquals.Focus()
        End If

    End Sub

    Private Sub btnPlus_Click(sender As Object, e As EventArgs) Handles btnPlus.Click
        ' Example: 7 + 5 = stores 7 here; the 5 replaces the display because clearDisplay is set,
        ' and equals shows 12. Operand1 is not updated by equals, so pressing equals again gives 7
        ' + 12 = 19.
        Operand1 = DisplayValue()
        MathOperator = "+"
        clearDisplay = True
        btnEquals.Focus()
    End Sub

    Private Sub btnEquals_Click(sender As Object, e As EventArgs) Handles btnEquals.Click
        Dim ResultValue As Double = 0
        Operand2 = DisplayValue()
        Try
            Select Case MathOperator
                Case "+"
                    ResultValue = Operand1 + Operand2
                Case "-"
                    ResultValue = Operand1 - Operand2
                Case "*"
                    ResultValue = Operand1 * Operand2
                Case "/"
                    ' Dividing by zero leaves ResultValue at 0, so the display shows 0 instead of
                    ' an infinity.
                    If Operand2 <> 0 Then
                        ResultValue = Operand1 / Operand2
                    End If
            End Select
            lblDisplay.Text = ResultValue.ToString
            clearDisplay = True
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Errors are reported through CustomBox with the method name and message; the display
            ' keeps its previous text.
            Dim rc As Integer = CustomBox(sProcName & " " & ex.Message, 1)
        End Try
    End Sub

    Private Sub btnMinus_Click(sender As Object, e As EventArgs) Handles btnMinus.Click
        Operand1 = DisplayValue()
        MathOperator = "-"
        clearDisplay = True
        btnEquals.Focus()
    End Sub

    Private Sub btnMultiply_Click(sender As Object, e As EventArgs) Handles btnMultiply.Click
        Operand1 = DisplayValue()
        MathOperator = "*"
        clearDisplay = True
        btnEquals.Focus()
    End Sub

    Private Sub btnDivide_Click(sender As Object, e As EventArgs) Handles btnDivide.Click
        Operand1 = DisplayValue()
        MathOperator = "/"
        clearDisplay = True
        btnEquals.Focus()
    End Sub

    Private Sub btnClearEntry_Click(sender As Object, e As EventArgs) Handles btnClearEntry.Click
        ' Unlike btnClear, this sets clearDisplay so the next digit replaces the "0.".
        lblDisplay.Text = "0."
        clearDisplay = True
        btnEquals.Focus()
    End Sub

    Private Sub btnPercent_Click(sender As Object, e As EventArgs) Handles btnPercent.Click
        ' A zero or empty display is left as it is. Otherwise the value is divided by 100, so 25
        ' becomes 0.25.
        If DisplayValue() <> 0 Then
            lblDisplay.Text = (Convert.ToDouble(lblDisplay.Text) / 100).ToString
            clearDisplay = True
        End If
        btnEquals.Focus()
    End Sub

    Private Sub CalculatorForm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        Select Case e.KeyChar
            Case "1"
                btn1.PerformClick()
            Case "2"
                btn2.PerformClick()
            Case "3"
                btn3.PerformClick()
            Case "4"
                btn4.PerformClick()
            Case "5"
                btn5.PerformClick()
            Case "6"
                btn6.PerformClick()
            Case "7"
                btn7.PerformClick()
            Case "8"
                btn8.PerformClick()
            Case "9"
                btn9.PerformClick()
            Case "0"
                btn0.PerformClick()
            Case "."
                btnPeriod.PerformClick()
            Case "c", "C"
                btnClear.PerformClick()
            Case "+"
                btnPlus.PerformClick()
            Case "-"
                btnMinus.PerformClick()
            Case "*"
                btnMultiply.PerformClick()
            Case "/"
                btnDivide.PerformClick()
            Case "%"
                btnPercent.PerformClick()
            Case "="
                btnEquals.PerformClick()
        End Select
    End Sub

    Private Sub CalculatorForm_Keydown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        ' KeyData includes modifiers, so only Enter pressed on its own triggers equals.
        If e.KeyData = Keys.Enter Then
            btnEquals.PerformClick()
            e.Handled = True
        End If
    End Sub

    Private Sub optFullCircle_CheckedChanged(sender As Object, e As EventArgs) Handles optFullCircle.Click
        iCircleType = 0
        cmdConvertCircle.Enabled = True
        ' Full circle is the only option that disables the radians conversion.
        cmdConvertRadians.Enabled = False
    End Sub

    Private Sub optHalfCircle_CheckedChanged(sender As Object, e As EventArgs) Handles optHalfCircle.Click
        iCircleType = 2
        cmdConvertRadians.Enabled = True
    End Sub

    Private Sub optQuarterCircle_CheckedChanged(sender As Object, e As EventArgs) Handles optQuarterCircle.Click
        iCircleType = 1
        cmdConvertRadians.Enabled = True
    End Sub

    Private Sub optThreeQtrCircle_CheckedChanged(sender As Object, e As EventArgs) Handles optThreeQtrCircle.Click
        iCircleType = 3
        cmdConvertRadians.Enabled = True
    End Sub

    Private Sub cmdConvertCircle_Click(sender As Object, e As EventArgs) Handles cmdConvertCircle.Click
        Dim dInput As Double = 0
        Dim dOutput As Double = 0
        ' Only the exact text "0" is skipped; any other text is parsed.
        If lblDisplay.Text = "0" Then
            Exit Sub
        End If
        dInput = Convert.ToDouble(lblDisplay.Text)
        Select Case iCircleType
            Case 0
                ' Dividing by 6.28318530717958 (2π) and then scaling by the fraction's reciprocal;
                ' example: 12.57 with full circle gives about 2.0006, shown as 2; with quarter
                ' (type 1) it is multiplied by 4 and shown as 8; with three-quarter by 4/3 and
                ' shown as 2.67.
                dOutput = dInput / 6.28318530717958
            Case 1
                dOutput = dInput / 6.28318530717958
                dOutput *= 4
            Case 2
                dOutput = dInput / 6.28318530717958
                dOutput *= 2
            Case 3
                dOutput = dInput / 6.28318530717958
                dOutput *= 4 / 3
        End Select
        ' The rounded Double is assigned to Text by implicit conversion, at two decimal places.
        lblDisplay.Text = Math.Round(dOutput, 2)
    End Sub

    Private Sub cmdConvertRadians_Click(sender As Object, e As EventArgs) Handles cmdConvertRadians.Click
        Dim dResult As Double = 0
        Dim dTemp As Double = 0
        If lblDisplay.Text = "0" Then
            Exit Sub
        End If
        dTemp = Convert.ToDouble(lblDisplay.Text)
        ' Example: 0.5 times 6.28318530717958 gives about 3.1416 before RoundQtr formats it for
        ' display.
        dResult = 6.28318530717958 * dTemp
        lblDisplay.Text = RoundQtr(dResult)
    End Sub

    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' Resets the global current-tool value before the form is disposed, which also closes it.
        glCurrUserTool = 0
        Me.Dispose()
    End Sub

End Class
