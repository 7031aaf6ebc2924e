Imports FocusedTextBox
Imports DevExpress.XtraBars

''' <summary>
''' Screen for naming the style. Only Next stores the name; Back and Help leave udtStyle.StyleName
''' as it was.
''' </summary>
Public Class frmStyleName
    Private sMsg As String
    Private iResponse As Integer
    ''' <summary>
    ''' Starts True so that filling lstStyles during Load cannot overwrite the style name loaded
    ''' into txtStyleName.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private Sub frmStyleName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' *********************************************************************************************************
        ' SkinName is saved to tblGlobals every time the style changes.  Buttons Forms are loaded Thereafter,
        ' get the value from tblGlobals to assign to the SkinName Property of the form's LookAndFeel
        ' *********************************************************************************************************
        Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

        ' ************************************************************************************************
        ' Set the Screen Name and Version for when the Help System is displayed.  Code usage: frmHelp.Show
        ' The button click, close or escape events will return to this form after HELP is displayed and closed.
        ' ************************************************************************************************       
        gsHelpFlag = Me.Name

        ' *****************************************************************
        ' Load the Artistic/Invisible and Conventional style arrays
        ' *****************************************************************
        LoadStyleNameArrays()
        LoadStyleNameListBox()

        ' ************************************************************************
        ' If Revise has been click, load txtStyleName with style name
        ' ************************************************************************
        txtStyleName.Text = udtStyle.StyleName

        ' ************************************************
        ' Set Focus to Style Name textbox
        ' ************************************************
        txtStyleName.Focus()

        ' *****************************************************************
        ' bIsLoading flag used with lstStyles_SelectedIndexChanged event
        ' *****************************************************************
        bIsLoading = False
    End Sub

    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.ItemClick
        Try
            ' A name of only spaces counts as empty. The box is cleared, the user is prompted,
            ' nothing is saved and the form stays open.
            If Trim(txtStyleName.Text) <> "" Then
                ' The name is stored trimmed, so "  Raglan " is saved as "Raglan".
                udtStyle.StyleName = Trim(txtStyleName.Text)
            Else
                txtStyleName.Text = ""
                sMsg = "Please enter a style name."
                iResponse = CustomBox(sMsg, 1)
                Exit Sub
            End If

            ' After Dispose only globals are touched; no control on this form may be used past
            ' this point.
            Me.Dispose()
            gsFormFlag = "frmPrint"
            ShowForm(gsFormFlag)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.ItemClick
        ' Back discards the typed name without saving it to udtStyle.
        gsFormFlag = GetFormNameForCreateStyle()
        CreateStyle()
        Me.Dispose()
    End Sub

    Private Sub lstStyles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstStyles.SelectedIndexChanged
        If bIsLoading = False Then
            ' Picking a style replaces whatever was typed in the box.
            txtStyleName.Text = lstStyles.SelectedItem.ToString
        End If
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub
End Class
