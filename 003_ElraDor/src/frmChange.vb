Option Explicit On
Public Class frmChange
    Private frmLocation As Point
    Private iResponse As Integer = 0 'Used when custom input box called...will return with the value user clicked on.
    ''' <summary>
    ''' Set only during Load, so CheckedChanged events raised while the form initialises don't
    ''' record a width change.
    ''' </summary>
    Dim bIsLoading As Boolean = False
    Private srcChkBtn As DevExpress.XtraEditors.CheckButton
    Dim sMsg As String = ""
    ''' <summary>
    ''' These two flags record which properties the user actually picked. The apply routines read
    ''' them, and they are cleared only after a successful apply.
    ''' </summary>
    Private bChangeWidth As Boolean = False
    Private bChangeColor As Boolean = False

    Private Sub frmChange_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        bIsLoading = True
        LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
        ' Places the dialog 100 pixels right of and 300 pixels below the main form's top-left
        ' corner, and keeps it above other windows.
        frmLocation.X = frmMain.Location.X + 100
        frmLocation.Y = frmMain.Location.Y + 300
        Me.Location = frmLocation
        Me.TopMost = True
        bIsLoading = False
    End Sub

    Private Sub cboColorEdit_EditValueChanged(sender As Object, e As EventArgs) Handles cboColorEdit.EditValueChanged
        Obj.Color = CType(cboColorEdit.EditValue, Color)
        ' Color.White equality also compares the color's name, so an unnamed color of 255,255,255
        ' fails the first test. The RGB check catches that case. Alpha is ignored.
        If Obj.Color = Color.White Or (Obj.Color.R = 255 And Obj.Color.G = 255 And Obj.Color.B = 255) Then
            iResponse = CustomBox("Please choose a color other than white.", 1)
            Obj.Color = Color.Black
            ' Setting EditValue to black re-enters this handler, and the Else branch there sets
            ' bChangeColor to True. Restoring the saved value means a rejected white doesn't count
            ' as a color choice.
            Dim bPrevChangeColor As Boolean = bChangeColor
            cboColorEdit.EditValue = Color.Black
            bChangeColor = bPrevChangeColor
        Else
            bChangeColor = True
        End If
    End Sub

    Private Sub btnWidth0_CheckedChanged(sender As Object, e As EventArgs) Handles btnWidth0.CheckedChanged, btnWidth1.CheckedChanged, btnWidth2.CheckedChanged, btnWidth3.CheckedChanged, btnWidth4.CheckedChanged
        If bIsLoading = False Then
            srcChkBtn = CType(sender, DevExpress.XtraEditors.CheckButton)
            ' CheckedChanged also fires for the button being unchecked, so only the newly checked
            ' button sets the width.
            If srcChkBtn IsNot Nothing AndAlso srcChkBtn.Checked Then
                ' The button's Tag is offset by one, so a Tag of 2 gives a line width of 3.
                Obj.Width = CInt((srcChkBtn).Tag) + 1
                bChangeWidth = True
            End If
        End If
    End Sub
    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles btnApply.Click
        Call ChangePropertiesEvent()
        Exit Sub

    End Sub
    ''' <summary>
    ''' Applies the pending width and color to the current CAD selection, then clears the selection
    ''' and flags. Nothing happens when nothing is selected, and the flags stay set for the next
    ''' call.
    ''' </summary>
    Friend Sub ChangePropertiesEvent()
        Dim bRet As Boolean, uID As Long, ObjKind As Long, bHasSymbol As Boolean

        If gActiveCAD.IsAnythingSelected = False Then Exit Sub

        Try
            With gActiveCAD
                ' *****Change the colors and/or width of any selected objects on the screen
                '******************************************************************************
                If bChangeWidth = True Then
                    If .IsAnythingSelected = True Then
                        bRet = .FirstSelected(uID)
                        Do While bRet
                            ObjKind = .GetKind(uID)
                            ' Symbols aren't changed directly. They are only noted here, and their
                            ' inner objects are edited later by ChangeSymbolProperties.
                            If ObjKind = objSymbols Then
                                bHasSymbol = True
                            Else
                                ' A width of -1 is treated as "no width chosen" and leaves the
                                ' line width untouched.
                                If Obj.Width <> -1 Then
                                    .SetLineWidth(uID, Obj.Width)
                                End If
                            End If
                            bRet = .NextSelected(uID)
                        Loop
                    End If
                End If

                If bChangeColor = True Then
                    bRet = .FirstSelected(uID)
                    Do While bRet
                        ObjKind = .GetKind(uID)
                        If ObjKind = objSymbols Then
                            bHasSymbol = True
                        Else
                            .SetColor(uID, Obj.Color)
                        End If
                        bRet = .NextSelected(uID)
                    Loop
                End If
                ' This must run before DeSelectAll, because ChangeSymbolProperties walks the same
                ' selection again.
                If bHasSymbol Then Call ChangeSymbolProperties()
                bRet = .DeSelectAll()
                .RedrawTool()
            End With

            ' These resets run only if no exception occurred. After an error, the flags and color
            ' remain for a retry.
            Obj.Color = Color.Empty
            glCurrUserTool = eSelTool.Pointer
            bChangeColor = False
            bChangeWidth = False


        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMethodName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Walks the selection again. For each item, it switches into the definition section named by
    ''' GetSymbolName and recolours and rewidths every object there according to the flags. It then
    ''' returns to the entity section.
    ''' </summary>
    Private Sub ChangeSymbolProperties()
        Dim bRet As Boolean, uID As Long, uSubID As Long, gText As String
        Try
            bRet = gActiveCAD.FirstSelected(uID)
            Do While bRet
                ' Get the name of the symbol
                gText = gActiveCAD.GetSymbolName(uID)
                ' Switch to the symbol's def section
                bRet = gActiveCAD.SetDefSection(gText)
                ' Go through each object in the symbol def section and change its attributes
                If bRet Then bRet = gActiveCAD.First(uSubID)
                Do While bRet
                    ' Each flag is tested per object, so only the properties the user changed are
                    ' written.
                    If bChangeColor Then gActiveCAD.SetColor(uSubID, Obj.Color)
                    If bChangeWidth Then gActiveCAD.SetLineWidth(uSubID, Obj.Width)
                    bRet = gActiveCAD.Next(uSubID)
                Loop
                ' Switching back before NextSelected lets the selection walk continue in the
                ' entity section. This also runs when SetDefSection failed and the inner loop was
                ' skipped.
                bRet = gActiveCAD.SetEntitySection()
                bRet = gActiveCAD.NextSelected(uID)
            Loop
        Catch ex As Exception
            Dim strMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMethodName, ex)
        End Try
    End Sub

End Class
