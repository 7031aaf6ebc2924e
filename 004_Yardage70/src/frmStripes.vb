' Drives a form for building, previewing, saving, opening and deleting stripe and plaid patterns.
' It keeps the current pattern in the shared udtStripe record, which the list box selection and
' the two stripe-count boxes write into. On load, this form's CAD control becomes gActiveCAD, and
' Done hands that role back to the main form's CAD. Preview and Save both run CheckStripesInput
' first and act only when it passes. The bIsLoading flag stops the Leave handlers from validating
' while the form is still being set up.
Imports Yardage70.modYCUtilities
Imports Yardage70.modYCGlobals
Imports Yardage70.modYCStructures
Imports Yardage70.modYCStripesDBRecords
Imports Yardage70.modYCControlArrays

Public Class frmStripes
    ''' <summary>
    ''' Starts True so that no Leave validation runs before frmStripes_Load clears it in its Finally
    ''' block.
    ''' </summary>
    Private bIsLoading As Boolean = True
    Private sMsg As String = ""
    Private iResponse As Integer = 0

    Private txtLength As FocusedTextBox.FocusedTextBox
    Private txtWidth As FocusedTextBox.FocusedTextBox

#Region "Form Operations"
    Private Sub frmStripes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            bIsLoading = True
            ' The skin is applied before the control arrays and list are filled, so they are
            ' created under the global skin.
            Me.LookAndFeel.SetSkinStyle(udtGlobal.SkinName)
            LoadControlArrays()
            LoadStripesListBox()

            'Set the current CAD
            gActiveCAD = CAD1
            'Set the CAD properties
            CAD1.ShowScrollBars(False)
            CAD1.SetAutoFocus(False)
            CAD1.SetPreviewMode(True)
            CAD1.SetConstructionPoint(False)

            ' The bound of 9 covers ten boxes per array, matching the 1 to 10 limit on stripe
            ' counts.
            For i As Integer = 0 To 9
                ' Every numeric entry box, including the repeat boxes below, takes its
                ' ReplacePeriod setting from gbCommaSep.
                txtStripeLength(i).ReplacePeriod = gbCommaSep
                txtStripeWidth(i).ReplacePeriod = gbCommaSep
            Next
            txtRepeatLength.ReplacePeriod = gbCommaSep
            txtRepeatWidth.ReplacePeriod = gbCommaSep
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        Finally
            ' This runs in Finally, so the Leave handlers become active even when loading failed
            ' and GeneralError was called.
            bIsLoading = False
        End Try
    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnPreview.ItemClick
        'If the stripes input looks good, then go ahead and display the stripes
        If CheckStripesInput() Then
            PreviewStripe()
        End If
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnSave.ItemClick
        'If the stripes input looks good, then go ahead and save the stripe record
        If CheckStripesInput() Then
            SaveStripe()
        End If
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnOpen.ItemClick
        LoadStripePlaid()
    End Sub

    Private Sub btnClear_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnNew.ItemClick
        sMsg = "Clear all stripe settings?"
        ' Only a return value of 2 from CustomBox counts as confirmation. Any other response
        ' leaves the settings unchanged.
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then ClearStripes()
    End Sub

    Private Sub btnDelete_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDelete.ItemClick
        ' The record named here is whatever the list selection handler last copied into
        ' udtStripe.StripePlaidName.
        sMsg = "Delete stripe/plaid record " & udtStripe.StripePlaidName & "?"
        iResponse = CustomBox(sMsg, 2)
        If iResponse = 2 Then DeleteStripeRecord()
    End Sub

    Private Sub btnHelp_Click(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnHelp.ItemClick
        frmHelp.Show()
        frmHelp.BringToFront()
    End Sub

    Private Sub btnDone_Click(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles btnDone.ItemClick
        'Reset the current CAD control
        gActiveCAD = frmYardageMain.CAD1
        Me.Dispose()
    End Sub
#End Region

#Region "Creating Stripes/Plaids Listbox"
    Private Sub lstStripes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lstStripes.DoubleClick, ListBoxControl1.DoubleClick
        'Load the stripe record that was clicked
        LoadStripePlaid()
    End Sub

    Private Sub lstStripes_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles lstStripes.SelectedIndexChanged, ListBoxControl1.SelectedIndexChanged, _
    lstStripes.Click, ListBoxControl1.Click
        ' A single click only records the selected name. Loading the record takes a double-click
        ' or the Open button.
        udtStripe.StripePlaidName = lstStripes.Text
    End Sub

    Private Sub txtNumHStripes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtNumHStripes.Leave
        If bIsLoading = True Then Exit Sub
        Try
            ' An empty box keeps the previous count, which is still validated. For example, an
            ' empty box with a stored count of 0 brings up the message again.
            If txtNumHStripes.Text <> "" Then
                ' Text that CInt cannot convert throws, and the Catch reports it through
                ' GeneralError. The stored count stays unchanged and no boxes are re-enabled.
                udtStripe.NumHorzStripes = CInt(txtNumHStripes.Text)
            End If
            ' Counts outside 1 to 10 are rejected. A rejected count is reset to 0 in both the box
            ' and udtStripe.
            If udtStripe.NumHorzStripes > 10 OrElse udtStripe.NumHorzStripes < 1 Then
                sMsg = "Please enter a number between 1 and 10."
                iResponse = CustomBox(sMsg, 1)
                ' For example, entering 12 shows the message, writes "0" back into the box and
                ' stores 0 in udtStripe.
                txtNumHStripes.Text = "0"
                udtStripe.NumHorzStripes = 0
            Else
                EnableStripeTextBoxes()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub txtNumVStripes_Leave(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtNumVStripes.Leave
        If bIsLoading = True Then Exit Sub
        Try
            If txtNumVStripes.Text <> "" Then
                ' Empty or non-numeric text follows the same path as the horizontal handler.
                udtStripe.NumVertStripes = CInt(txtNumVStripes.Text)
            End If
            ' Same rule as the horizontal count: outside 1 to 10 resets to 0, otherwise the stripe boxes
            ' are re-enabled.
            If udtStripe.NumVertStripes > 10 OrElse udtStripe.NumVertStripes < 1 Then
                sMsg = "Please enter a number between 1 and 10."
                iResponse = CustomBox(sMsg, 1)
                txtNumVStripes.Text = "0"
                udtStripe.NumVertStripes = 0
            Else
                EnableStripeTextBoxes()
            End If
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
#End Region

End Class
