' Measures selected CAD entities and does arithmetic on pairs of those measurements. Pick buttons
' put the rounded length of the current selection into one of four text boxes through
' TapeMeasureEvent. Boxes txtTM0/txtTM1 form the first pair and txtTM2/txtTM3 the second. Sign
' buttons combine a pair with +, −, × or ÷ and show the result in that pair's label. TMObjectIndex
' records which pair is in use, and both the pick path and the sign path write to it.
Imports CADEngine.NET
Imports DevExpress.LookAndFeel
Imports System.Reflection

Public Class frmTapeMeas

    ''' <summary>
    ''' Selects the pair the next calculation uses: 0 means txtTM0/txtTM1 with lblTM0, and 1 means
    ''' txtTM2/txtTM3 with lblTM1.
    ''' </summary>
    Private TMObjectIndex As Integer
    Private bIsloading As Boolean = False
    Private sMsg As String = ""
    Private iResponse As Integer = 0
    Private srcBtn As DevExpress.XtraEditors.SimpleButton
    Private bReturnVal As Boolean
    Private Sub frmTapeMeas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        Select Case udtGlobal.SkinName
            Case "Metropolis"
                Me.Height = Me.Height + 40
                Me.Width = Me.Width + 25

        End Select

        ' A zero coordinate counts as unset and gets a default (700 or 200) before the form is
        ' placed.
        If udtGlobal.formTapeMeasPt.X = 0 Then udtGlobal.formTapeMeasPt.X = 700
        If udtGlobal.formTapeMeasPt.Y = 0 Then udtGlobal.formTapeMeasPt.Y = 200
        Me.Location = udtGlobal.formTapeMeasPt

        txtTM0.Focus()
        Me.TopMost = True

    End Sub

    Private Sub btnTM0_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTM1.Click, _
        btnTM3.Click, btnTM2.Click, btnTM0.Click

        srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
        ' The button's Tag is passed unchanged, so TapeMeasureEvent's cases 1 to 4 decide which
        ' text box is filled.
        If bIsloading = False And srcBtn Is Nothing = False Then
            TapeMeasureEvent(CInt(srcBtn.Tag))
        End If
    End Sub

    Private Sub cmdTMSignButtons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles TMSign0.Click, _
        TMSign6.Click, TMSign5.Click, TMSign4.Click, TMSign3.Click, TMSign2.Click, _
        TMSign1.Click, TMSign7.Click

        Dim TMValue_0 As Double
        Dim TMValue_1 As Double
        Dim TMReturnValue As Double

        Try
            srcBtn = CType(sender, DevExpress.XtraEditors.SimpleButton)
            If srcBtn Is Nothing = True Then Exit Sub
            Dim bTag As Integer = CInt(srcBtn.Tag)
            If bIsloading = False Then
                ' Tags 0 to 3 choose the first pair and tags 4 to 7 the second. While bIsloading
                ' is True, the pair set earlier by TapeMeasureEvent or a previous click stays in
                ' use.
                Select Case CInt(srcBtn.Tag)
                    Case 0, 1, 2, 3
                        TMObjectIndex = 0
                    Case 4, 5, 6, 7
                        TMObjectIndex = 1
                End Select
            End If
            Select Case TMObjectIndex
                Case 0
                    ' If either operand is empty, a message is shown and the label keeps its old
                    ' value. Text that isn't numeric makes CDbl throw, and the Catch below handles
                    ' it.
                    If (txtTM0.Text = "") Or (txtTM1.Text = "") Then
                        sMsg = My.Resources.str1420
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    Else
                        TMValue_0 = CDbl(txtTM0.Text)
                        TMValue_1 = CDbl(txtTM1.Text)
                    End If
                Case 1
                    If (txtTM2.Text = "") Or (txtTM3.Text = "") Then
                        sMsg = My.Resources.str1421
                        iResponse = CustomBox(sMsg, 1)
                        Exit Sub
                    Else
                        TMValue_0 = CDbl(txtTM2.Text)
                        TMValue_1 = CDbl(txtTM3.Text)
                    End If

            End Select

            ' Tag modulo 4 picks the operator: 0 adds, 1 subtracts, 2 multiplies, 3 divides. For
            ' example, tag 5 with 10 and 2.5 gives 7.5.
            Select Case bTag
                Case 0, 4
                    TMReturnValue = TMValue_0 + TMValue_1
                Case 1, 5
                    TMReturnValue = TMValue_0 - TMValue_1
                Case 2, 6
                    TMReturnValue = TMValue_0 * TMValue_1
                Case 3, 7
                    TMReturnValue = TMValue_0 / TMValue_1
            End Select

            ' Formatting and parsing again keeps at most three decimals, so 10 / 3 becomes "3.333"
            ' and then 3.333.
            TMReturnValue = CDbl(Format(TMReturnValue, "0.###"))
            Select Case TMObjectIndex
                Case 0
                    lblTM0.Text = TMReturnValue.ToString
                Case 1
                    lblTM1.Text = TMReturnValue.ToString
            End Select

        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            ' Errors are reported without a dialog, so a bad entry doesn't interrupt the user.
            GeneralErrorNoDialog(MethodName, ex)
        End Try
    End Sub

    Private Sub cmdTMClear0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMClear0.Click
        txtTM0.Text = ""
        txtTM1.Text = ""
        lblTM0.Text = ""
        txtTM0.BackColor = Color.White
        txtTM1.BackColor = Color.White

        ' Clearing a pair also deselects everything in the active CAD control, so the next pick
        ' measures a fresh selection.
        bReturnVal = gActiveCAD.DeSelectAll

    End Sub

    Private Sub cmdTMClear1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTMClear1.Click
        txtTM2.Text = ""
        txtTM3.Text = ""
        lblTM1.Text = ""
        txtTM2.BackColor = Color.White
        txtTM3.BackColor = Color.White

        bReturnVal = gActiveCAD.DeSelectAll

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDone.Click

        ' The active tool is reset before the form is disposed, so the tape-measure tool is no
        ' longer current.
        glCurrUserTool = ToolName.NoTool
        Me.Dispose()


    End Sub

    ''' <summary>
    ''' Fills a text box with the selection's length: tag 1 fills txtTM0, 2 fills txtTM1, 3 fills
    ''' txtTM2 and 4 fills txtTM3. It also sets TMObjectIndex to that box's pair. A box that already
    ''' holds text is left alone, so the user must clear it before measuring again. If nothing is
    ''' selected, a message is shown and nothing changes.
    ''' </summary>
    Private Sub TapeMeasureEvent(ByVal senderTag As Integer)

        Try
            Dim TMEntityLength As Double
            Dim MyCurrCAD As CADEngine.NET.CADControl = gActiveCAD

            If gActiveCAD.IsAnythingSelected = False Then
                sMsg = My.Resources.str1420
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            Select Case senderTag
                Case 1
                    If txtTM0.Text = "" Then
                        TMEntityLength = GetEntityLength()
                        ' The length is rounded to udtGlobal.RoundUnits decimals, so 12.34567 with
                        ' 2 becomes "12.35".
                        txtTM0.Text = Math.Round(TMEntityLength, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 0
                    End If

                Case 2
                    If txtTM1.Text = "" Then
                        TMEntityLength = GetEntityLength()
                        txtTM1.Text = Math.Round(TMEntityLength, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 0
                    End If

                Case 3
                    If txtTM2.Text = "" Then
                        TMEntityLength = GetEntityLength()
                        txtTM2.Text = Math.Round(TMEntityLength, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 1
                    End If
                Case 4
                    If txtTM3.Text = "" Then
                        TMEntityLength = GetEntityLength()
                        txtTM3.Text = Math.Round(TMEntityLength, udtGlobal.RoundUnits).ToString
                        TMObjectIndex = 1
                    End If

            End Select

            MyCurrCAD = Nothing
        Catch ex As Exception
            Dim MethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(MethodName, ex)
        End Try

    End Sub

End Class
