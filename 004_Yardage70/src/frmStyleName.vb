''' <summary>
''' Lets the user pick a style from a tree and save the current layout to it. Load applies the skin,
''' fills the tree and clears udtStyle.StyleName. Selecting a node sets StyleName and giGarmentType.
''' Save then writes a new layout record or, after confirmation, replaces an existing one, updates
''' the style record and closes the form. bIsLoading keeps selection events from acting while the
''' tree is being filled.
''' </summary>
Public Class frmStyleName

    Private sMsg As String
    Private iResponse As Integer
    ''' <summary>
    ''' Starts True so selections raised while Load fills the tree are ignored; the Finally block
    ''' clears it even when loading fails.
    ''' </summary>
    Private bIsLoading As Boolean = True

    Private Sub frmStyleName_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)

            LoadStylesListBox()

            'set style name to blank to indicate no new style has been saved
            udtStyle.StyleName = ""

        Catch ex As Exception
            Dim CurrentProcedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentProcedure, ex)
        Finally
            bIsLoading = False
        End Try
    End Sub

    Private Sub tvStyles_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tvStyles.AfterSelect
        Try
            If Not bIsLoading Then

                ' A child node takes its name and garment type from its parent, so either level
                ' selects the same style.
                If e.Node.Parent IsNot Nothing Then
                    udtStyle.StyleName = tvStyles.SelectedNode.Parent.Text.ToString
                    giGarmentType = tvStyles.SelectedNode.Parent.Tag
                Else
                    udtStyle.StyleName = tvStyles.SelectedNode.Text.ToString
                    giGarmentType = tvStyles.SelectedNode.Tag
                End If

                btnSave.Enabled = True
            End If
        Catch ex As Exception
            Dim CurrentProcedure As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentProcedure, ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(sender As Object, e As EventArgs) Handles btnCancel.ItemClick
        sMsg = "Close this screen without saving layout to a style record?"
        iResponse = CustomBox(sMsg, 2)
        ' Only a return of 2 closes the form.
        If iResponse = 2 Then Me.Dispose()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.ItemClick
        ' Still empty means no node was picked after Load cleared it.
        If udtStyle.StyleName = "" Then
            sMsg = "Please select a style name."
            iResponse = CustomBox(sMsg, 1)
            Exit Sub
        End If
        If CheckForLayoutRecord() = False Then
            SaveLayoutRecord()
        Else
            sMsg = "A layout with this name already exists for this style.  Replace the existing layout record?"
            iResponse = CustomBox(sMsg, 2)
            ' Any other answer leaves the existing record and the style record unchanged.
            If iResponse = 2 Then
                UpdateLayoutRecord()
            Else
                Exit Sub
            End If
        End If

        udtStyle.LayoutSaved = True
        UpdateStyleRecord()
        sMsg = "Layout details for " & udtLayout.LayoutName & " have been saved to " & udtStyle.StyleName & "."
        iResponse = CustomBox(sMsg, 1)

        ' Stops selection events raised by the reload from changing StyleName.
        bIsLoading = True
        LoadStylesListBox()
        bIsLoading = False

        Me.Dispose()
    End Sub

    Private Sub btnHelp_ItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub
End Class
