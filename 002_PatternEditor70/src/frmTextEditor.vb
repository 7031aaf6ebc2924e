' A dialog for entering text, typed, pasted or imported from RTF, and placing it in the active CAD
' drawing with a chosen font, height, rotation, color and justification. Load fills the controls
' from the shared udtText record and the global unit settings, and the combo and color handlers
' write changes back into udtText as they happen. Apply copies the control values into udtText,
' sends them to gActiveCAD, adds the text at gdpP0, restores the object's color and layer and
' disposes the form. Cancel aborts the tool and restores the same color and layer, and both exits
' store the form position in udtGlobal.formTextPt for the next load.
Option Explicit On

Imports System.Reflection
Public Class frmTextEditor
    ''' <summary>
    ''' Justification code passed to SetTextJustification; it stays 0 until one of the justify
    ''' buttons is clicked.
    ''' </summary>
    Private iJustify As Short
    Private srcChkEdit As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' Holds the rotation in degrees after load, but radians once NewTextProperties has run.
    ''' </summary>
    Private dAngle As Double = 0.0#
    Private Sub frmText_Load(eventSender As Object, eventArgs As EventArgs) Handles MyBase.Load
        
        Try
            Dim dValue As Double = 1.0#

            '****Set screen's skin****
            LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            FillFontCombo()
            FillHeightCombo()

            TopMost = True

            ' A stored point of (0,0) means no saved position. An X within 200 of the display's
            ' right edge also falls back to centering, so the form is not placed partly
            ' off-screen.
            If udtGlobal.formTextPt.X = 0 And udtGlobal.formTextPt.Y = 0 Then
                StartPosition = FormStartPosition.CenterScreen
            ElseIf udtGlobal.formTextPt.X > (udtDisplay.Width - 200) Then
                StartPosition = FormStartPosition.CenterScreen
            Else : Location = udtGlobal.formTextPt
            End If

            If udtText.FontName <> vbNullString Then
                cboFont.Text = udtText.FontName
            Else
                udtText.FontName = "Verdana"
                cboFont.Text = "Verdana"
            End If

            ' TextHeight is kept in base units and multiplied by dUnits for display. With dUnits 2
            ' and a height of 0.5, the combo shows 1. Apply divides by dUnits to convert back.
            If udtText.TextHeight <> 0 Then
                dValue = udtText.TextHeight * udtGlobal.dUnits
                dValue = System.Math.Round(dValue, udtGlobal.RoundUnits)
                cboHeight.Text = dValue.ToString
            Else
                ' Only iUnits 0 and 1 set a default text; any other value leaves the combo blank,
                ' which makes the later CDbl conversions fail.
                Select Case udtGlobal.iUnits
                    Case 0 : cboHeight.Text = ".5"
                    Case 1 : cboHeight.Text = "1"
                End Select
                udtText.TextHeight = .5
            End If

            ' TextAngle is stored in radians and shown in degrees rounded to two places.
            dAngle = System.Math.Round(gActiveCAD.ToDegrees(udtText.TextAngle), 2)
            txtRotation.Text = dAngle.ToString

            If udtText.TextColor = Color.Empty Then
                udtText.TextColor = Color.Black
                cboColorEdit.Color = Color.Black
                txtText.SelectionColor = Color.Black
            Else
                cboColorEdit.Color = udtText.TextColor
                txtText.SelectionColor = udtText.TextColor
            End If

            ' Size 10 applies only to the editor preview; the drawn height comes from
            ' udtText.TextHeight.
            txtText.SelectionFont = New Font(udtText.FontName, 10, FontStyle.Regular)

        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try

    End Sub

    Private Sub FillHeightCombo()

        cboHeight.Properties.Items.Clear()

        ' Unit 0 lists 0.1 to 3.0 in 30 steps, rounding each step so repeated 0.1 additions do not
        ' drift to values like 3.0000000000000004. Unit 1 lists 0.5 to 7.5 in 15 steps. Any other
        ' unit leaves the list empty.
        Select Case udtGlobal.iUnits
            Case 0
                Dim Number As Double = 0.1#
                Do
                    cboHeight.Properties.Items.Add(Number)
                    Number = System.Math.Round(Number + 0.1, 2)
                Loop Until Number > 3.0#
            Case 1
                Dim Number As Double = 0.5
                Do
                    cboHeight.Properties.Items.Add(Number)
                    Number = Number + 0.5
                Loop Until Number > 7.5
        End Select

    End Sub

    Private Sub FillFontCombo()
        Dim FF As FontFamily

        cboFont.Properties.Items.Clear()

        For Each FF In FontFamily.Families
            cboFont.Properties.Items.Add(FF.Name)
        Next FF

    End Sub

    Private Sub chkDefault_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles chkDefault.CheckedChanged
        Dim bValue As Boolean = True

        Try

            ' Acts only when the box becomes checked. It saves the current control values as
            ' defaults through Settings.UpdateSettings; non-numeric height or rotation text raises
            ' in CDbl and goes to GeneralError.
            Select Case chkDefault.Checked
                Case bValue
                    udtText.TextColor = cboColorEdit.Color
                    udtText.FontName = cboFont.Text
                    udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
                    udtText.TextAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))
                    Settings.UpdateSettings()
            End Select

        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try
    End Sub

    Private Sub cboHeight_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboHeight.SelectedIndexChanged
        ' Stores the displayed value without dividing by dUnits; NewTextProperties recomputes the
        ' height from the combo text before the text is added.
        udtText.TextHeight = CDbl(cboHeight.Text)
    End Sub

    Private Sub cboFont_SelectedIndexChanged(eventSender As Object, eventArgs As EventArgs) Handles cboFont.SelectedIndexChanged
        Try
            udtText.FontName = Trim(cboFont.Text)

            ' The font goes to the selected text if there is a selection; otherwise it applies to
            ' the whole box.
            If Len(txtText.SelectedText) > 0 Then
                txtText.SelectionFont = New Font(udtText.FontName, 10, FontStyle.Regular)
            Else : txtText.Font = New Font(udtText.FontName, 10, FontStyle.Regular)
            End If
        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Must run before AddTextBP so the CAD text settings match the controls. The font name is not
    ''' read from cboFont here; it relies on udtText.FontName already set by load or by the font
    ''' handler.
    ''' </summary>
    Private Sub NewTextProperties()
        Try
            udtText.TextColor = cboColorEdit.Color
            txtText.SelectionColor = udtText.TextColor
            udtText.TextHeight = CDbl(cboHeight.Text) / udtGlobal.dUnits
            dAngle = gActiveCAD.ToRadians(CDbl(txtRotation.Text))
            udtText.TextAngle = dAngle

            gActiveCAD.SetTextFont(-1, udtText.FontName)
            gActiveCAD.SetTextHeight(-1, udtText.TextHeight)
            gActiveCAD.SetTextAngle(-1, udtText.TextAngle)
            gActiveCAD.SetColor(-1, udtText.TextColor)
            gActiveCAD.SetLayer(-1, lyText)
            gActiveCAD.SetTextJustification(-1, iJustify)

        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try
    End Sub

    Private Sub btnApply_Click(eventSender As Object, eventArgs As EventArgs) Handles btnApply.ItemClick
        Const bValue As Boolean = False
        Dim sString As String = ""
        Dim bErased As Boolean = bValue

        Try

            ' The form is hidden before the text is added to the drawing.
            Call Hide()

            'Set new text properties
            Call NewTextProperties()

            sString = Trim(txtText.Text)
            Call AddTextBP(gdpP0, sString)

            'Erase local text object if modifying a standard library text object
            If glCurrUserTool = 1048 Then
                bErased = gActiveCAD.SetErased(glEHandle0, True)
            End If

            ' The text setters changed the current color to the text color and the layer to
            ' lyText, so both are set back to Obj's values afterward.
            gActiveCAD.SetColor(-1, Obj.Color)
            gActiveCAD.SetLayer(-1, Obj.Layer)
            gActiveCAD.RedrawTool()

            ' The position is read before Dispose so the next load can reuse it.
            udtGlobal.formTextPt = Location
            Call Dispose()

            ' Ends the active tool after placement and clears the user tool so tool 1048 handling
            ' does not repeat.
            gActiveCAD.AbortTool()
            glCurrUserTool = 0

        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike Apply, Cancel also clears glToolID.
    ''' </summary>
    Private Sub btnCancel_Click(eventSender As Object, eventArgs As EventArgs) Handles btnCancel.ItemClick
        gActiveCAD.AbortTool()
        glToolID = 0
        glCurrUserTool = 0

        udtGlobal.formTextPt = Location
        gActiveCAD.SetColor(-1, Obj.Color)
        gActiveCAD.SetLayer(-1, Obj.Layer)

        Dispose()
    End Sub

    Private Sub btnPaste_Click(eventSender As Object, eventArgs As EventArgs) Handles btnPaste.ItemClick
        ' Replaces the whole content with the clipboard's plain text, discarding any existing
        ' formatting.
        txtText.Text = System.Windows.Forms.Clipboard.GetText
    End Sub

    Private Sub btnImport_Click(eventSender As Object, eventArgs As EventArgs) Handles btnImport.ItemClick
        Dim sFileName As String = ""

        CD1.InitialDirectory = My.Application.Info.DirectoryPath
        CD1.Title = "Open Document"
        CD1.FileName = ""
        CD1.DefaultExt = ".rtf"
        CD1.CheckFileExists = True
        CD1.CheckPathExists = False
        CD1.Filter = "Rich Text (*.rtf)|*.rtf"
        'Get file's name
        CD1.ShowDialog()

        ' FileName was cleared before the dialog opened, so an empty name means the user
        ' cancelled.
        If Len(CD1.FileName) = 0 Then
            Exit Sub
        Else : sFileName = CD1.FileName
        End If

        Try
            ' LoadFile reads the file as rich text; an unreadable or non-RTF file is reported
            ' through GeneralError.
            txtText.LoadFile(sFileName)
        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try
    End Sub

    Private Sub btnHelp_Click(eventSender As Object, eventArgs As EventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub JustifyButtons_CheckedChanged(eventSender As Object, eventArgs As EventArgs) Handles optJustify1.Click, optJustify0.Click, optJustify2.Click
        Try
            ' The Tag of the clicked CheckEdit (0, 1 or 2) selects left, right or center. Setting
            ' Checked on the matching button keeps the visible choice in step with iJustify.
            srcChkEdit = CType(eventSender, DevExpress.XtraEditors.CheckEdit)

            If srcChkEdit IsNot Nothing Then
                Select Case CInt(srcChkEdit.Tag)
                    Case 0
                        iJustify = 76
                        txtText.SelectionAlignment = HorizontalAlignment.Left
                        optJustify0.Checked = True

                    Case 1
                        iJustify = 82
                        txtText.SelectionAlignment = HorizontalAlignment.Right
                        optJustify1.Checked = True

                    Case 2
                        iJustify = 67
                        txtText.SelectionAlignment = HorizontalAlignment.Center
                        optJustify2.Checked = True
                End Select
            End If

            ' Returns focus to the text so typing can continue after choosing an alignment.
            txtText.Focus()

        Catch ex As System.Exception
            Dim sMethod As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(sMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The new color applies both to the stored text color and to the selected text in the preview.
    ''' </summary>
    Private Sub cboColorEdit_EditValueChanged(eventSender As Object, eventArgs As EventArgs) Handles cboColorEdit.EditValueChanged
        udtText.TextColor = cboColorEdit.Color
        txtText.SelectionColor = udtText.TextColor
    End Sub
End Class
