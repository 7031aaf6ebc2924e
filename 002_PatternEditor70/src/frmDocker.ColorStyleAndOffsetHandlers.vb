' Event handlers on the docking form copy the crosshair style, the colors and the offset choices
' into shared fields and the offset text box, turn white colors into black, and select and zoom to
' symbols by name in gActiveCAD.
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports System.Reflection
Imports FocusedTextBox
Partial Public Class frmDocker
    Inherits DevExpress.XtraEditors.XtraForm

    Private Sub cboCHStyle_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCHStyle.SelectedIndexChanged
        Dim iSelectedIndex As Integer
        ' The handler is skipped while bIsLoading is True, so filling the combo does not overwrite
        ' iCHStyle.
        If bIsLoading = True Then Exit Sub

        iSelectedIndex = cboCHStyle.SelectedIndex

        ' The combo's list position is an index into LineStyleArray, so the item order must match
        ' the array order.
        iCHStyle = LineStyleArray(iSelectedIndex)
    End Sub

    Private Sub cboColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboColorEdit.EditValueChanged
        Obj.Color = CType(cboColorEdit.EditValue, System.Drawing.Color)

        ' And binds tighter than Or, so any color whose R, G and B are all 255 counts as white,
        ' whatever its alpha.
        If Obj.Color = Color.White Or Obj.Color.R = 255 And Obj.Color.G = 255 And Obj.Color.B = 255 Then
            iResponse = CustomBox("Please choose a color other than white.", CustomBoxPE70.eCustomButtonNumber.OK)
            Obj.Color = Color.Black
            ' Setting EditValue raises this handler again, and black then passes the check.
            cboColorEdit.EditValue = Color.Black
        End If
    End Sub

    Private Sub cboCHColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboCHColorEdit.EditValueChanged
        iCHColor = CType(cboCHColorEdit.EditValue, System.Drawing.Color)

        If iCHColor = Color.White Or iCHColor.R = 255 And iCHColor.G = 255 And iCHColor.B = 255 Then
            iResponse = CustomBox("Please choose a color other than white.", CustomBoxPE70.eCustomButtonNumber.OK)
            iCHColor = Color.Black
            cboCHColorEdit.EditValue = Color.Black
        End If
    End Sub

    Private Sub cmdSymSelect_Click(sender As Object, e As EventArgs) Handles cmdSymSelect.Click
        Dim iSelected As Integer

        Dim sInSymName As String = ""
        sInSymName = txtSymSelect.Text

        iSelected = gActiveCAD.SelectSymbolsByName(sInSymName)
        ' Redraw and zoom run only when at least one symbol matched. A count of zero or less shows
        ' the not-found message.
        If iSelected > 0 Then
            gActiveCAD.RedrawTool()
            gActiveCAD.ZoomSelectedTool()
        Else
            sMsg = "Symbol " + sInSymName + " not found."
            iResponse = CustomBox(sMsg, CustomBoxPE70.eCustomButtonNumber.OK)
        End If
    End Sub


    ''' <summary>
    ''' All eight check boxes share this handler on Click. Each box's caption is read as the offset
    ''' value.
    ''' </summary>
    Private Sub chkOF_CheckedChanged(sender As Object, e As EventArgs) Handles chkOF0.Click, chkOF1.Click, chkOF2.Click, chkOF3.Click, chkOF4.Click, chkOF5.Click, chkOF6.Click, chkOF7.Click
        Try
            Dim dOF As Double

            ' A caption that cannot be converted to Double throws. The error is logged without a
            ' dialog, and txtOF keeps its old text.
            dOF = CType(CType(sender, CheckEdit).Text, Double)
            txtOF.Text = CType(dOF, String)
        Catch ex As Exception
            Dim sProcName As String
            sProcName = MethodBase.GetCurrentMethod().Name

            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

End Class
